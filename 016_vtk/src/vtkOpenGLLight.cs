namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLLight : vtkLight {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // A zero result here means m_instance is not usable as this light type.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLLight_toCSharp_vtkOpenGLLight( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // PtrToStringAnsi copies the ANSI name out of native memory.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLLight NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLLight_toCSharp_vtkOpenGLLight( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The native light creates another light of its own class, and the result is wrapped with
      // bConst false.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLLight_NewInstance_local((global::vtkOpenGLLight*) ptr.ToPointer()));
      return new vtkOpenGLLight(ptr2, false);
    }}
  }

  public new static vtkOpenGLLight SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // The shared downcast is applied to o's native pointer and throws on zero rather than
    // returning null.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLLight_toCSharp_vtkOpenGLLight((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLLight(ptr2, false);
    }}
  }


  public vtkOpenGLLight()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLLight());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLLight(bool donothing)
            : base(donothing) {
        }
        public vtkOpenGLLight(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Both branches hand disposing to vtkLight unchanged.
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
