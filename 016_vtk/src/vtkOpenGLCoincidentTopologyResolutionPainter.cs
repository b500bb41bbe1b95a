namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLCoincidentTopologyResolutionPainter : vtkCoincidentTopologyResolutionPainter {
  public new string GetClassName() {
    IntPtr tmp = m_instance;
    // Every instance method starts with this conversion, so a wrapper whose native object is of
    // another class throws here before any painter call is made.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLCoincidentTopologyResolutionPainter_toCSharp_vtkOpenGLCoincidentTopologyResolutionPainter( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkObjectBase_GetClassName__SWIG_0((global::vtkObjectBase*) ptr.ToPointer()));
      // Marshal.PtrToStringAnsi turns the returned char pointer into a managed string, and it
      // yields null for a zero pointer.
      return Marshal.PtrToStringAnsi(ptr2);
    }}
  }

  public new vtkOpenGLCoincidentTopologyResolutionPainter NewInstance() {
    IntPtr tmp = m_instance;
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkOpenGLCoincidentTopologyResolutionPainter_toCSharp_vtkOpenGLCoincidentTopologyResolutionPainter( (global::vtkObjectBase*) tmp.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      // The pointer is cast to the painter type only after it has been checked to be non-zero.
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLCoincidentTopologyResolutionPainter_NewInstance_local((global::vtkOpenGLCoincidentTopologyResolutionPainter*) ptr.ToPointer()));
      // A new wrapper is made on every call, with bConst false.
      return new vtkOpenGLCoincidentTopologyResolutionPainter(ptr2, false);
    }}
  }

  public new static vtkOpenGLCoincidentTopologyResolutionPainter SafeDownCast(vtkObject o) {
    IntPtr configptr1 = o.GetNativePointer();
    // The first step is the general vtkObjectBase downcast, and its zero result is what triggers
    // the exception.
    unsafe {IntPtr ptr = new IntPtr( Module1.vtkObjectBase_SafeDownCast_cfg0__SWIG_8( (global::vtkObjectBase*) configptr1.ToPointer() )); 
    if (IntPtr.Zero == ptr) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    } else {
      IntPtr ptr2 = new IntPtr( Module1.vtkOpenGLCoincidentTopologyResolutionPainter_toCSharp_vtkOpenGLCoincidentTopologyResolutionPainter((global::vtkObjectBase*) ptr.ToPointer()));
      return new vtkOpenGLCoincidentTopologyResolutionPainter(ptr2, false);
    }}
  }


  public vtkOpenGLCoincidentTopologyResolutionPainter()
   : base(false) {bool success = false;
  try {
    unsafe {IntPtr __returnVal = new IntPtr( Module1.new_vtkOpenGLCoincidentTopologyResolutionPainter());
    SetNativePointer(__returnVal);
    success = true;
    }

  } finally { if (!success) Dispose(true); }}

 
        public vtkOpenGLCoincidentTopologyResolutionPainter(bool donothing)
            : base(donothing) {
        }
        /// <summary>
        /// Takes ownership details from the caller: native and bConst are forwarded to the base
        /// constructor as given.
        /// </summary>
        public vtkOpenGLCoincidentTopologyResolutionPainter(IntPtr native, bool bConst) : base(native, bConst) {
        }
  private void OwnNativePointer() {
  }
  /// <summary>
  /// The same disposing value reaches the base in both branches.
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
