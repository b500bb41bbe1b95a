/*
 * Wraps a native key object on top of the vtkInformationKey wrapper. Before each native call,
 * GetClassName and NewInstance validate m_instance through the native downcast entry point and
 * raise ApplicationException on a zero result.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationIdTypeKey : vtkInformationKey {
  /// <summary>
  /// Hides the base GetClassName with new, so the method that runs depends on the static type of
  /// the reference used.
  /// </summary>
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationIdTypeKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = vtkInformationIdTypeKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkInformationIdTypeKey NewInstance() {
    IntPtr ptr0 = vtkInformationIdTypeKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationIdTypeKey_NewInstance_26(ptr0);
    vtkInformationIdTypeKey ret = new vtkInformationIdTypeKey(stmp1, false);
    return ret;
  }

  /// <summary>
  /// The created flag tracks whether native creation and SetNativePointer both completed; otherwise
  /// the finally calls base.Dispose(true) before the exception propagates.
  /// </summary>
  public vtkInformationIdTypeKey() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkInformationIdTypeKey_InformationIdTypeKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationIdTypeKey(bool donothing) : base(donothing) {
  }

  public vtkInformationIdTypeKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationIdTypeKey() {
  }

  /// <summary>
  /// Dispose_vtkInformationIdTypeKey has no body, but calling it inside try keeps
  /// base.Dispose(true) in finally even if it throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationIdTypeKey();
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
