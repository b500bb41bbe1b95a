/*
 * Wraps a native key object whose managed side, layered on vtkInformationKey, offers a class name,
 * a new instance and construction. Each instance method checks the downcast of m_instance first
 * and throws ApplicationException when it is zero, so native code is never reached with a zero
 * pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationInformationKey : vtkInformationKey {
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationInformationKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    // The returned pointer is read as ANSI text and copied into a managed string; a zero pointer
    // yields null.
    IntPtr ret = vtkInformationInformationKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkInformationInformationKey NewInstance() {
    IntPtr ptr0 = vtkInformationInformationKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationInformationKey_NewInstance_26(ptr0);
    vtkInformationInformationKey ret = new vtkInformationInformationKey(stmp1, false);
    return ret;
  }

  /// <summary>
  /// When native creation fails by throwing, the finally sees created still false and disposes the
  /// partial wrapper through base.Dispose(true).
  /// </summary>
  public vtkInformationInformationKey() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkInformationInformationKey_InformationInformationKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationInformationKey(bool donothing) : base(donothing) {
  }

  public vtkInformationInformationKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationInformationKey() {
  }

  /// <summary>
  /// Disposing runs the per-class hook, then the base in finally; the false path skips the hook and
  /// goes straight to the base.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationInformationKey();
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
