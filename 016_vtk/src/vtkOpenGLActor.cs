/*
 * Wraps a native OpenGL actor in a managed class, and every call goes through the native pointer
 * held in m_instance. Each method first converts that pointer with the class's toCSharp helper and
 * throws ApplicationException when the result is zero. Only then does it call the matching Module1
 * function. Constructors either create a fresh native object or wrap a pointer that already
 * exists, and Dispose leaves all cleanup to vtkActor.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLActor : vtkActor {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // The helper returns zero when the held pointer cannot be used as this native class, and that
    // case becomes the exception below.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLActor_toCSharp_vtkOpenGLActor( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // PtrToStringAnsi copies the native ANSI text into a new managed string, and it returns null
      // if it is given a zero pointer.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLActor NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLActor_toCSharp_vtkOpenGLActor( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLActor_NewInstance_local((global::vtkOpenGLActor*) ptr.ToPointer()));
      // Each call builds a new managed wrapper around the returned pointer and passes false for
      // bConst.
      return new vtkOpenGLActor(ptr2, false);
    }}
  }

  public new static vtkOpenGLActor SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The pointer from the shared vtkObjectBase downcast is converted again with this class's
      // helper before it is wrapped.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLActor_toCSharp_vtkOpenGLActor((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLActor(ptr2, false);
    }}
  }


  public vtkOpenGLActor()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLActor());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLActor(bool donothing)
            : base(donothing) {
        }
        public vtkOpenGLActor(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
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
