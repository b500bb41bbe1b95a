/*
 * Wraps a native vtkPainterDeviceAdapter as a managed vtkObject. Beyond the shared wrapper members
 * it adds one call, SetAttributePointer, which hands a vtkDataArray to the native adapter under an
 * integer index. Both the array and the adapter are resolved to native pointers by SafeDownCast on
 * each call, and a failed cast throws ApplicationException. Construction allocates the native
 * object, and Dispose passes straight through to the base class.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkPainterDeviceAdapter : vtkObject {
  
  public string GetClassName() {
    unsafe {
    global::vtkPainterDeviceAdapter *my_this = global::vtkPainterDeviceAdapter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkPainterDeviceAdapter NewInstance() {
    unsafe {
    global::vtkPainterDeviceAdapter *my_this = global::vtkPainterDeviceAdapter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPainterDeviceAdapter*)my_this->NewInstance());
    return new vtkPainterDeviceAdapter(intPtr_retVal, false);
    }
  }

  public static new vtkPainterDeviceAdapter SafeDownCast(vtkObject o) {
    unsafe {
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPainterDeviceAdapter*)global::vtkPainterDeviceAdapter.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkPainterDeviceAdapter(intPtr_retVal, false);
    }
  }
  public void SetAttributePointer(int index, vtkDataArray attributeArray) {
    unsafe {
    // A null attributeArray throws NullReferenceException here. The array is cast before the
    // adapter, so a bad argument is reported before any problem with m_instance.
    global::vtkDataArray *native_attributeArray = global::vtkDataArray.SafeDownCast((global::vtkObjectBase*)attributeArray.GetNativePointer().ToPointer());
    if(native_attributeArray == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    global::vtkPainterDeviceAdapter *my_this = global::vtkPainterDeviceAdapter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // index is forwarded as is, with no range check on the managed side.
    my_this->SetAttributePointer(index,native_attributeArray);
  }
  }


  public vtkPainterDeviceAdapter() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    // If New or SetNativePointer throws, ptrDisposed stays false and the finally calls
    // Dispose(true) before the exception leaves the constructor.
    IntPtr thisOne = new IntPtr((global::vtkPainterDeviceAdapter*)global::vtkPainterDeviceAdapter.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  /// <summary>
  /// Passes the flag to the base constructor and creates no native object here.
  /// </summary>
  public vtkPainterDeviceAdapter([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  public vtkPainterDeviceAdapter(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkPainterDeviceAdapter_dummy() {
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
