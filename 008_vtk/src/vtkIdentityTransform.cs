/*
 * Gives managed code a handle on a native identity transform, layered on the vtkLinearTransform
 * wrapper. Each instance method takes the native pointer from m_instance and passes it through the
 * native downcast entry point. If that yields zero, the method throws ApplicationException rather
 * than calling native code with it.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkIdentityTransform : vtkLinearTransform {
  /// <summary>
  /// Declared with new, so it hides rather than overrides the base method: a call made through a
  /// vtkLinearTransform reference runs the base version, not this one.
  /// </summary>
  public new string GetClassName() {
    IntPtr ptr0 = vtkIdentityTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = vtkIdentityTransform_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkIdentityTransform NewInstance() {
    IntPtr ptr0 = vtkIdentityTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkIdentityTransform_NewInstance_26(ptr0);
    vtkIdentityTransform ret = new vtkIdentityTransform(stmp1, false);
    return ret;
  }

  public new static vtkIdentityTransform SafeDownCast(vtkObject o) {
    IntPtr ptr0 = o.GetNativePointer();
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkIdentityTransform_SafeDownCast_3(ptr0);
    vtkIdentityTransform ret = (stmp1 == IntPtr.Zero) ? null : new vtkIdentityTransform(stmp1, false);
    return ret;
  }

  /// <summary>
  /// If the native creation call or SetNativePointer throws, created stays false and the finally
  /// block passes the half-built wrapper to base.Dispose(true) before the exception leaves the
  /// constructor.
  /// </summary>
  public vtkIdentityTransform() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkIdentityTransform_IdentityTransform_1();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkIdentityTransform(bool donothing) : base(donothing) {
  }

  public vtkIdentityTransform(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkIdentityTransform() {
  }

  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        
      } finally {
        base.Dispose(true);
      }
    }
    else {
      base.Dispose(false);
    }
  }

}

} // end namespace vtk
