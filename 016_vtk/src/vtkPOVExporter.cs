/*
 * Wraps a native vtkPOVExporter in a managed vtkExporter subclass. The public constructor
 * allocates the native object and registers its pointer. The IntPtr constructor adopts a pointer
 * produced elsewhere, as NewInstance and SafeDownCast do. Each instance method downcasts
 * m_instance to the native type on every call and throws ApplicationException when that yields
 * null.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkPOVExporter : vtkExporter {
  
  public string GetClassName() {
    unsafe {
    global::vtkPOVExporter *my_this = global::vtkPOVExporter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkPOVExporter NewInstance() {
    unsafe {
    global::vtkPOVExporter *my_this = global::vtkPOVExporter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPOVExporter*)my_this->NewInstance());
    return new vtkPOVExporter(intPtr_retVal, false);
    }
  }

  public static new vtkPOVExporter SafeDownCast(vtkObject o) {
    unsafe {
    // The cast runs in two steps. The first is to vtkObject and throws on null. The second is to
    // vtkPOVExporter, and its result is wrapped in a new managed object with bConst false.
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPOVExporter*)global::vtkPOVExporter.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkPOVExporter(intPtr_retVal, false);
    }
  }

  public vtkPOVExporter() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    IntPtr thisOne = new IntPtr((global::vtkPOVExporter*)global::vtkPOVExporter.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  public vtkPOVExporter([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  public vtkPOVExporter(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkPOVExporter_dummy() {
  }


  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
  if(disposing) {
  try {
    // The return inside try still runs the finally, so when disposing is true base.Dispose is
    // called once and the trailing call is skipped.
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
