namespace vtk {

using System;
using System.Runtime.InteropServices;


/// <summary>
/// Managed wrapper for a native OpenGL camera. Beyond what vtkCamera offers, it only adds the class
/// name, instance creation and downcasting. Every member first resolves m_instance to the native
/// camera type and throws ApplicationException on a zero result, so a wrapper that holds a pointer
/// of another type fails on its first call.
/// </summary>
public class vtkOpenGLCamera : vtkCamera {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLCamera_toCSharp_vtkOpenGLCamera( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // The native name is copied into a managed string with PtrToStringAnsi, and the native
      // buffer is not kept.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLCamera NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLCamera_toCSharp_vtkOpenGLCamera( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The native object creates another object of its own class, and the new pointer is wrapped
      // with bConst false.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLCamera_NewInstance_local((global::vtkOpenGLCamera*) ptr.ToPointer()));
      return new vtkOpenGLCamera(ptr2, false);
    }}
  }

  public new static vtkOpenGLCamera SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // The shared vtkObjectBase downcast runs on o's native pointer. A zero result throws
    // ApplicationException rather than returning null.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLCamera_toCSharp_vtkOpenGLCamera((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLCamera(ptr2, false);
    }}
  }


  public vtkOpenGLCamera()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLCamera());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLCamera(bool donothing)
            : base(donothing) {
        }
        public vtkOpenGLCamera(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Both branches pass disposing on unchanged, so all release work happens in vtkCamera's Dispose.
  /// </summary>
  protected override void
  Dispose( bool disposing ) {
    if (disposing) {
      base.Dispose(true);
    } else {
      base.Dispose(false);
    }
  }

}

} // namespace vtk
