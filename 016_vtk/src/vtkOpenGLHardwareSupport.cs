namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLHardwareSupport : vtkObject {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // The class name, like every other call, begins with this conversion. A zero result ends the
    // call with an exception.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLHardwareSupport_toCSharp_vtkOpenGLHardwareSupport( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // The native ANSI name is copied into a new managed string.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLHardwareSupport NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLHardwareSupport_toCSharp_vtkOpenGLHardwareSupport( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The returned pointer is wrapped in a new managed object each time, with bConst false.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLHardwareSupport_NewInstance_local((global::vtkOpenGLHardwareSupport*) ptr.ToPointer()));
      return new vtkOpenGLHardwareSupport(ptr2, false);
    }}
  }

  public new static vtkOpenGLHardwareSupport SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // The general vtkObjectBase downcast is tried first on o's pointer. Only a non-zero result is
    // converted again below and wrapped.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLHardwareSupport_toCSharp_vtkOpenGLHardwareSupport((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLHardwareSupport(ptr2, false);
    }}
  }

  /// <summary>
  /// The count comes straight from native code on every call, so nothing is cached on the managed
  /// side.
  /// </summary>
  public int GetNumberOfFixedTextureUnits() {
    IntPtr configptr1 = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLHardwareSupport_toCSharp_vtkOpenGLHardwareSupport( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      return Module1.vtkOpenGLHardwareSupport_GetNumberOfFixedTextureUnits((global::vtkOpenGLHardwareSupport*) ptr.ToPointer());
    }}
    
  }

  /// <summary>
  /// Same path as the fixed-unit count: convert, check for zero, then return the native int.
  /// </summary>
  public int GetNumberOfTextureUnits() {
    IntPtr configptr1 = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLHardwareSupport_toCSharp_vtkOpenGLHardwareSupport( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      return Module1.vtkOpenGLHardwareSupport_GetNumberOfTextureUnits((global::vtkOpenGLHardwareSupport*) ptr.ToPointer());
    }}
    
  }

  /// <summary>
  /// The native bool is returned as it is after the conversion check.
  /// </summary>
  public bool GetSupportsMultiTexturing() {
    IntPtr configptr1 = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLHardwareSupport_toCSharp_vtkOpenGLHardwareSupport( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      return Module1.vtkOpenGLHardwareSupport_GetSupportsMultiTexturing((global::vtkOpenGLHardwareSupport*) ptr.ToPointer());
    }}
    
  }

  /// <summary>
  /// The argument's pointer is converted first. If it is not an extension manager, the exception
  /// fires before this object is even checked, and no native call is made.
  /// </summary>
  public void SetExtensionManager(vtkOpenGLExtensionManager extensionManager) {
    {IntPtr tmp = extensionManager.GetNativePointer(); unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLExtensionManager_toCSharp_vtkOpenGLExtensionManager( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr configptr1 = m_instance;
      // The name ptr2 is used because ptr, which holds the manager, is still in scope in this
      // nested unsafe block.
      unsafe {IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLHardwareSupport_toCSharp_vtkOpenGLHardwareSupport( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr2) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The native setter receives this object's pointer first and the manager's pointer second.
      Module1.vtkOpenGLHardwareSupport_SetExtensionManager((global::vtkOpenGLHardwareSupport*) ptr2.ToPointer(), (global::vtkOpenGLExtensionManager*)
                                                           ptr.ToPointer());
    }}
    
    }}}
  }


  public vtkOpenGLHardwareSupport()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLHardwareSupport());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLHardwareSupport(bool donothing)
            : base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native pointer and forwards bConst as given.
        /// </summary>
        public vtkOpenGLHardwareSupport(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// Disposal goes to vtkObject with the same flag in both branches.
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
