namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLExtensionManager : vtkObject {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // A zero pointer from this conversion means m_instance cannot be used as an extension manager.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLExtensionManager_toCSharp_vtkOpenGLExtensionManager( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // The ANSI class name is copied into a managed string, and a zero pointer would give null.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLExtensionManager NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLExtensionManager_toCSharp_vtkOpenGLExtensionManager( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The native call returns a pointer to a new object of the same class, which is wrapped with
      // bConst false.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLExtensionManager_NewInstance_local((global::vtkOpenGLExtensionManager*) ptr.ToPointer()));
      return new vtkOpenGLExtensionManager(ptr2, false);
    }}
  }

  public new static vtkOpenGLExtensionManager SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // The shared vtkObjectBase downcast is applied to o's pointer, and a zero result throws rather
    // than returning null.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLExtensionManager_toCSharp_vtkOpenGLExtensionManager((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLExtensionManager(ptr2, false);
    }}
  }

  /// <summary>
  /// The render window pointer is read from the native manager after the usual conversion check.
  /// </summary>
  public vtkRenderWindow GetRenderWindow() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLExtensionManager_toCSharp_vtkOpenGLExtensionManager( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLExtensionManager_GetRenderWindow_local((global::vtkOpenGLExtensionManager*) ptr.ToPointer()));
      // Each call creates a separate vtkRenderWindow wrapper with bConst false, even when the
      // native pointer is the same as last time. The zero-pointer case is not checked here.
      return new vtkRenderWindow(ptr2, false);
    }}
  }


  public vtkOpenGLExtensionManager()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLExtensionManager());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLExtensionManager(bool donothing)
            : base(donothing) {
        }
        public vtkOpenGLExtensionManager(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Both branches hand disposing to vtkObject's Dispose unchanged.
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
