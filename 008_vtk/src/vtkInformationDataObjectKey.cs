/*
 * Wraps a native key object, layered on the vtkInformationKey wrapper, exposing its class name, a
 * new instance and construction. GetClassName and NewInstance both push m_instance through the
 * native downcast entry point first and throw ApplicationException when it yields zero.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationDataObjectKey : vtkInformationKey {
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationDataObjectKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    // Marshal.PtrToStringAnsi copies the native ANSI text into a new managed string and gives null
    // if ret is zero.
    IntPtr ret = vtkInformationDataObjectKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkInformationDataObjectKey NewInstance() {
    IntPtr ptr0 = vtkInformationDataObjectKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationDataObjectKey_NewInstance_26(ptr0);
    vtkInformationDataObjectKey ret = new vtkInformationDataObjectKey(stmp1, false);
    return ret;
  }

  public vtkInformationDataObjectKey() : base(false) {
    bool created = false;
    try {
      
      // If this call or SetNativePointer throws, created remains false and the finally hands the
      // wrapper to base.Dispose(true).
      IntPtr stmp0 = vtkInformationDataObjectKey_InformationDataObjectKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationDataObjectKey(bool donothing) : base(donothing) {
  }

  public vtkInformationDataObjectKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationDataObjectKey() {
  }

  /// <summary>
  /// The empty per-class hook runs inside try so that base.Dispose(true) in finally still runs if
  /// the hook throws.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationDataObjectKey();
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
