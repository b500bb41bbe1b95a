/*
 * Wraps a native vtkPointPicker as a managed subclass of vtkPicker, adding no picking calls of its
 * own beyond the shared wrapper members. The default constructor allocates the native picker and
 * stores its pointer, while the IntPtr constructor adopts one created elsewhere. GetClassName and
 * NewInstance downcast m_instance on each call and throw ApplicationException if the cast yields
 * null. Dispose defers to the base class.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkPointPicker : vtkPicker {
  
  public string GetClassName() {
    unsafe {
    global::vtkPointPicker *my_this = global::vtkPointPicker.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkPointPicker NewInstance() {
    unsafe {
    global::vtkPointPicker *my_this = global::vtkPointPicker.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPointPicker*)my_this->NewInstance());
    return new vtkPointPicker(intPtr_retVal, false);
    }
  }

  public static new vtkPointPicker SafeDownCast(vtkObject o) {
    unsafe {
    // GetNativePointer is called on o directly, so a null o throws NullReferenceException, and a
    // failed cast to vtkObject throws ApplicationException.
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPointPicker*)global::vtkPointPicker.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkPointPicker(intPtr_retVal, false);
    }
  }

  public vtkPointPicker() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    IntPtr thisOne = new IntPtr((global::vtkPointPicker*)global::vtkPointPicker.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  public vtkPointPicker([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  public vtkPointPicker(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkPointPicker_dummy() {
  }


  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
  // Both branches end in exactly one base.Dispose call; when disposing is true it runs through the
  // finally after the early return.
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
