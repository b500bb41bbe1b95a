namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLImageMapper : vtkImageMapper {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // The conversion result is checked before any native call, so a wrapper holding a pointer of
    // another class fails here.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLImageMapper_toCSharp_vtkOpenGLImageMapper( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // The native class name is copied into a managed string, and a zero pointer would yield
      // null.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLImageMapper NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLImageMapper_toCSharp_vtkOpenGLImageMapper( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The new native instance's pointer is wrapped with bConst false, and each call returns a
      // distinct wrapper.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLImageMapper_NewInstance_local((global::vtkOpenGLImageMapper*) ptr.ToPointer()));
      return new vtkOpenGLImageMapper(ptr2, false);
    }}
  }

  public new static vtkOpenGLImageMapper SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // A zero result from the shared downcast becomes an exception instead of a null return value.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLImageMapper_toCSharp_vtkOpenGLImageMapper((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLImageMapper(ptr2, false);
    }}
  }


  public vtkOpenGLImageMapper()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLImageMapper());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLImageMapper(bool donothing)
            : base(donothing) {
        }
        /// <summary>
        /// Wraps a pointer the caller already holds and passes bConst on.
        /// </summary>
        public vtkOpenGLImageMapper(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Forwards the same disposing flag to vtkImageMapper in both branches.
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
