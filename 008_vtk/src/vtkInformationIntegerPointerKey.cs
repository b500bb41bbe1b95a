/*
 * Wraps a native key object, layered on the vtkInformationKey wrapper. The class-name and
 * new-instance methods each resolve the native pointer through the native downcast entry point and
 * stop with ApplicationException when it is zero, so a zero handle never reaches the later native
 * call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkInformationIntegerPointerKey : vtkInformationKey {
  public new string GetClassName() {
    IntPtr ptr0 = vtkInformationIntegerPointerKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    // PtrToStringAnsi copies the native characters, so the managed string does not depend on the
    // native buffer afterwards; a zero pointer gives null.
    IntPtr ret = vtkInformationIntegerPointerKey_GetClassName_25(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkInformationIntegerPointerKey NewInstance() {
    IntPtr ptr0 = vtkInformationIntegerPointerKey_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkInformationIntegerPointerKey_NewInstance_26(ptr0);
    vtkInformationIntegerPointerKey ret = new vtkInformationIntegerPointerKey(stmp1, false);
    return ret;
  }

  /// <summary>
  /// created stays false unless both the native call and SetNativePointer finish, and in that case
  /// the finally disposes the wrapper via base.Dispose(true).
  /// </summary>
  public vtkInformationIntegerPointerKey() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkInformationIntegerPointerKey_InformationIntegerPointerKey_0();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkInformationIntegerPointerKey(bool donothing) : base(donothing) {
  }

  public vtkInformationIntegerPointerKey(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkInformationIntegerPointerKey() {
  }

  /// <summary>
  /// Only the disposing=true path runs the per-class hook; both paths then reach the base.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkInformationIntegerPointerKey();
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
