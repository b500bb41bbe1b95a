/*
 * Wraps a native key object over the vtkInformationKey wrapper. Every instance method checks the
 * downcast of m_instance against zero, throwing ApplicationException, before it forwards to the
 * native function for its class name or a new instance.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationIntegerVectorKey : vtkInformationKey {
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationIntegerVectorKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = vtkInformationIntegerVectorKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  /// <summary>
  /// Builds a new managed wrapper around the returned pointer on every call, so repeated calls
  /// never return the same managed object.
  /// </summary>
  public new vtkInformationIntegerVectorKey NewInstance() {
    IntPtr ptr0 = vtkInformationIntegerVectorKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationIntegerVectorKey_NewInstance_26(ptr0);
    vtkInformationIntegerVectorKey ret = new vtkInformationIntegerVectorKey(stmp1, false);
    return ret;
  }

  /// <summary>
  /// A failure in the native constructor call or SetNativePointer leaves created false, and the
  /// finally then calls base.Dispose(true) on the wrapper.
  /// </summary>
  public vtkInformationIntegerVectorKey() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkInformationIntegerVectorKey_InformationIntegerVectorKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationIntegerVectorKey(bool donothing) : base(donothing) {
  }

  public vtkInformationIntegerVectorKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationIntegerVectorKey() {
  }

  /// <summary>
  /// The per-class hook runs in try and the base in finally, keeping base cleanup on the
  /// disposing=true path even if the hook throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationIntegerVectorKey();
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
