/*
 * Wraps a native key object over the vtkInformationKey wrapper. Its class-name and new-instance
 * methods each re-derive the native pointer through the native downcast entry point and refuse to
 * proceed when that pointer is zero.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationDoubleKey : vtkInformationKey {
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationDoubleKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = vtkInformationDoubleKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  /// <summary>
  /// Each call wraps the pointer from the native call in a new managed vtkInformationDoubleKey; no
  /// existing wrapper is reused.
  /// </summary>
  public new vtkInformationDoubleKey NewInstance() {
    IntPtr ptr0 = vtkInformationDoubleKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationDoubleKey_NewInstance_26(ptr0);
    vtkInformationDoubleKey ret = new vtkInformationDoubleKey(stmp1, false);
    return ret;
  }

  /// <summary>
  /// A throw from the native constructor call or from SetNativePointer leaves created false, so the
  /// finally releases the wrapper through base.Dispose(true).
  /// </summary>
  public vtkInformationDoubleKey() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkInformationDoubleKey_InformationDoubleKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationDoubleKey(bool donothing) : base(donothing) {
  }

  public vtkInformationDoubleKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationDoubleKey() {
  }

  /// <summary>
  /// Both branches forward to the base, so base cleanup runs whether or not disposing is true.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationDoubleKey();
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
