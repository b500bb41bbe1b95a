namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLDisplayListPainter : vtkDisplayListPainter {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // If the conversion gives zero, the method stops with an exception instead of calling native
    // code through an unusable pointer.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLDisplayListPainter_toCSharp_vtkOpenGLDisplayListPainter( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // The name is copied out with PtrToStringAnsi, so the returned string does not depend on the
      // native buffer.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLDisplayListPainter NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLDisplayListPainter_toCSharp_vtkOpenGLDisplayListPainter( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The native object makes another instance of its own class, and its pointer is wrapped
      // below.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLDisplayListPainter_NewInstance_local((global::vtkOpenGLDisplayListPainter*) ptr.ToPointer()));
      return new vtkOpenGLDisplayListPainter(ptr2, false);
    }}
  }

  public new static vtkOpenGLDisplayListPainter SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // The downcast starts from o's native pointer. A zero result means no painter could be
    // obtained, and ApplicationException is thrown.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLDisplayListPainter_toCSharp_vtkOpenGLDisplayListPainter((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLDisplayListPainter(ptr2, false);
    }}
  }


  public vtkOpenGLDisplayListPainter()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLDisplayListPainter());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLDisplayListPainter(bool donothing)
            : base(donothing) {
        }
        /// <summary>
        /// Wraps a pointer the caller already has, without creating a native object.
        /// </summary>
        public vtkOpenGLDisplayListPainter(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Forwards the disposing flag to vtkDisplayListPainter unchanged.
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
