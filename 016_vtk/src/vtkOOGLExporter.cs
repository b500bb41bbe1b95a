/*
 * Wraps a native vtkOOGLExporter in a managed class derived from vtkExporter. The default
 * constructor creates the native object and stores its pointer. Every later call re-derives a
 * typed native pointer from m_instance through the native SafeDownCast, and throws
 * ApplicationException if that cast yields null. NewInstance and the static SafeDownCast return
 * new managed wrappers around native pointers, and Dispose leaves all cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkOOGLExporter : vtkExporter {
  
  public string GetClassName() {
    unsafe {
    global::vtkOOGLExporter *my_this = global::vtkOOGLExporter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // The class name is read from the native object as an ANSI C string and copied into a managed
    // string.
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkOOGLExporter NewInstance() {
    unsafe {
    global::vtkOOGLExporter *my_this = global::vtkOOGLExporter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
// The pointer from the native NewInstance is wrapped in a new managed object with bConst false.
IntPtr intPtr_retVal = new IntPtr((global::vtkOOGLExporter*)my_this->NewInstance());
    return new vtkOOGLExporter(intPtr_retVal, false);
    }
  }

  public static new vtkOOGLExporter SafeDownCast(vtkObject o) {
    unsafe {
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkOOGLExporter*)global::vtkOOGLExporter.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkOOGLExporter(intPtr_retVal, false);
    }
  }

  public vtkOOGLExporter() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    // ptrDisposed becomes true only after SetNativePointer returns, so if New or SetNativePointer
    // throws, the finally block disposes the partly built wrapper.
    IntPtr thisOne = new IntPtr((global::vtkOOGLExporter*)global::vtkOOGLExporter.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  public vtkOOGLExporter([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  public vtkOOGLExporter(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkOOGLExporter_dummy() {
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
