/*
 * Wraps a native vtkPointSetToLabelHierarchy under vtkLabelHierarchyAlgorithm. It exposes only the
 * common wrapper members: class name lookup, instance creation, downcasting, construction and
 * disposal. A managed object holds just the native pointer in m_instance. Each method recovers the
 * typed pointer from it through the native SafeDownCast and throws ApplicationException when that
 * returns null.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkPointSetToLabelHierarchy : vtkLabelHierarchyAlgorithm {
  
  public string GetClassName() {
    unsafe {
    global::vtkPointSetToLabelHierarchy *my_this = global::vtkPointSetToLabelHierarchy.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // The name comes from the native object through its virtual GetClassName. It therefore reports
    // the runtime class even when this wrapper was made through SafeDownCast from a base-typed
    // object.
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkPointSetToLabelHierarchy NewInstance() {
    unsafe {
    global::vtkPointSetToLabelHierarchy *my_this = global::vtkPointSetToLabelHierarchy.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPointSetToLabelHierarchy*)my_this->NewInstance());
    return new vtkPointSetToLabelHierarchy(intPtr_retVal, false);
    }
  }

  public static new vtkPointSetToLabelHierarchy SafeDownCast(vtkObject o) {
    unsafe {
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPointSetToLabelHierarchy*)global::vtkPointSetToLabelHierarchy.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkPointSetToLabelHierarchy(intPtr_retVal, false);
    }
  }

  public vtkPointSetToLabelHierarchy() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    IntPtr thisOne = new IntPtr((global::vtkPointSetToLabelHierarchy*)global::vtkPointSetToLabelHierarchy.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      // Dispose(true) runs only when allocating or storing the native pointer threw before
      // ptrDisposed was set.
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  public vtkPointSetToLabelHierarchy([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  /// <summary>
  /// bConst is passed through to the base class unchanged, and no native object is allocated.
  /// </summary>
  public vtkPointSetToLabelHierarchy(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkPointSetToLabelHierarchy_dummy() {
  }


  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
  if(disposing) {
  try {
    return;
  } finally {
    base.Dispose(disposing);
  }
  }
  base.Dispose(disposing);
  return;
  }
}
}
#pragma warning restore 1591
