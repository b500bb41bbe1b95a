namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLImageActor : vtkImageActor {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // A zero pointer from this conversion means the held object cannot be used as this image actor
    // type.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLImageActor_toCSharp_vtkOpenGLImageActor( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // The returned char pointer is copied into a managed string with PtrToStringAnsi.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLImageActor NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLImageActor_toCSharp_vtkOpenGLImageActor( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // Asks the native actor for another instance of its class, and each call gets a new managed
      // wrapper.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLImageActor_NewInstance_local((global::vtkOpenGLImageActor*) ptr.ToPointer()));
      return new vtkOpenGLImageActor(ptr2, false);
    }}
  }

  public new static vtkOpenGLImageActor SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // Runs the shared vtkObjectBase downcast on o's pointer. A zero result throws, and only a
    // non-zero one is converted and wrapped.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLImageActor_toCSharp_vtkOpenGLImageActor((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLImageActor(ptr2, false);
    }}
  }

  /// <summary>
  /// Load converts two pointers before it calls native code: the renderer's, with vtkRenderer's
  /// helper, and then this actor's.
  /// </summary>
  public void Load(vtkRenderer ren) {
    {IntPtr tmp = ren.GetNativePointer(); unsafe {IntPtr ptr = new IntPtr( Module1.vtkRenderer_toCSharp_vtkRenderer( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr configptr1 = m_instance;
      // This is named ptr2 because ptr, which holds the renderer, is still in scope.
      unsafe {IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLImageActor_toCSharp_vtkOpenGLImageActor( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr2) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // Native Load receives the actor pointer first and the renderer pointer second.
      Module1.vtkOpenGLImageActor_Load_local((global::vtkOpenGLImageActor*) ptr2.ToPointer(), (global::vtkRenderer*)
                                             ptr.ToPointer());
    }}
    
    }}}
  }


  public vtkOpenGLImageActor()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLImageActor());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLImageActor(bool donothing)
            : base(donothing) {
        }
        public vtkOpenGLImageActor(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Each branch passes disposing to vtkImageActor unchanged.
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
