/*
 * Wraps a native key object on the vtkInformationKey wrapper. GetClassName and NewInstance send
 * m_instance through the native downcast entry point and throw ApplicationException if that
 * returns zero, then make a single native call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationIntegerKey : vtkInformationKey {
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationIntegerKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = vtkInformationIntegerKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  /// <summary>
  /// Declared with new and returning the derived type, so callers holding this type get a
  /// vtkInformationIntegerKey without a cast.
  /// </summary>
  public new vtkInformationIntegerKey NewInstance() {
    IntPtr ptr0 = vtkInformationIntegerKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationIntegerKey_NewInstance_26(ptr0);
    vtkInformationIntegerKey ret = new vtkInformationIntegerKey(stmp1, false);
    return ret;
  }

  /// <summary>
  /// If the native creation call or SetNativePointer throws, created remains false and the finally
  /// block calls base.Dispose(true).
  /// </summary>
  public vtkInformationIntegerKey() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkInformationIntegerKey_InformationIntegerKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationIntegerKey(bool donothing) : base(donothing) {
  }

  public vtkInformationIntegerKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationIntegerKey() {
  }

  /// <summary>
  /// base.Dispose sits in finally so it still runs if the empty per-class hook throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationIntegerKey();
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
