/*
 * Wraps a native key object, layered on the vtkInformationKey wrapper, with a class name, a new
 * instance and construction. Each instance method revalidates m_instance through the native
 * downcast entry point, throws ApplicationException when the result is zero and otherwise makes
 * one native call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationKeyVectorKey : vtkInformationKey {
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationKeyVectorKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    // The native text is copied into a managed string as ANSI, and a zero pointer gives null.
    IntPtr ret = vtkInformationKeyVectorKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkInformationKeyVectorKey NewInstance() {
    IntPtr ptr0 = vtkInformationKeyVectorKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationKeyVectorKey_NewInstance_26(ptr0);
    vtkInformationKeyVectorKey ret = new vtkInformationKeyVectorKey(stmp1, false);
    return ret;
  }

  /// <summary>
  /// If creation or SetNativePointer throws, created is still false and the finally hands the
  /// half-built wrapper to base.Dispose(true).
  /// </summary>
  public vtkInformationKeyVectorKey() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkInformationKeyVectorKey_InformationKeyVectorKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationKeyVectorKey(bool donothing) : base(donothing) {
  }

  public vtkInformationKeyVectorKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationKeyVectorKey() {
  }

  /// <summary>
  /// The disposing flag is forwarded unchanged to the base on both paths; only the true path runs
  /// the per-class hook first.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationKeyVectorKey();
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
