namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLClipPlanesPainter : vtkClipPlanesPainter {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // A zero pointer from the conversion means m_instance is not usable as this painter type.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLClipPlanesPainter_toCSharp_vtkOpenGLClipPlanesPainter( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // The class name arrives as a native ANSI string and is copied into a managed string.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLClipPlanesPainter NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLClipPlanesPainter_toCSharp_vtkOpenGLClipPlanesPainter( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The cast to the painter pointer type is made only after the zero check above has passed.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLClipPlanesPainter_NewInstance_local((global::vtkOpenGLClipPlanesPainter*) ptr.ToPointer()));
      return new vtkOpenGLClipPlanesPainter(ptr2, false);
    }}
  }

  public new static vtkOpenGLClipPlanesPainter SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // The static downcast works on any vtkObject's native pointer. It throws rather than returning
    // null when the pointer does not convert.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLClipPlanesPainter_toCSharp_vtkOpenGLClipPlanesPainter((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLClipPlanesPainter(ptr2, false);
    }}
  }


  public vtkOpenGLClipPlanesPainter()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLClipPlanesPainter());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLClipPlanesPainter(bool donothing)
            : base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native pointer, and bConst is handed on to vtkClipPlanesPainter
        /// unchanged.
        /// </summary>
        public vtkOpenGLClipPlanesPainter(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Disposal is fully delegated: each branch passes the same flag to the base class.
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
