/*
 * Wraps a native linear transform, layered on the vtkHomogeneousTransform wrapper. It adds methods
 * that transform a normal or a vector given as three separate components, in double and float
 * forms, plus one that fetches the linear inverse. Every instance method re-derives the native
 * pointer from m_instance through the native downcast entry point, throws ApplicationException on
 * zero, and then makes one native call. Three-component results come back as a native pointer and
 * are copied into a new managed array, so callers receive managed data rather than native memory.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkLinearTransform : vtkHomogeneousTransform {
  public new string GetClassName() {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    // PtrToStringAnsi copies the native text into a managed string and gives null if ret is zero.
    IntPtr ret = vtkLinearTransform_GetClassName_13(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkLinearTransform NewInstance() {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkLinearTransform_NewInstance_14(ptr0);
    vtkLinearTransform ret = new vtkLinearTransform(stmp1, false);
    return ret;
  }

  /// <summary>
  /// Marshal.Copy reads exactly three doubles, 24 bytes, from the native result. The array is a
  /// copy, so changing it leaves native state alone, and every call returns a separate array.
  /// </summary>
  public double[] TransformNormal(double x, double y, double z) {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr tmp0 = vtkLinearTransform_TransformNormal_15(ptr0, x, y, z);
    double[] ret = new double[3];
    Marshal.Copy(tmp0, ret, 0, 3);
    return ret;
  }

  /// <summary>
  /// Float counterpart: the arguments and the three copied components, 12 bytes in all, are single
  /// precision.
  /// </summary>
  public float[] TransformFloatNormal(float x, float y, float z) {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr tmp0 = vtkLinearTransform_TransformFloatNormal_16(ptr0, x, y, z);
    float[] ret = new float[3];
    Marshal.Copy(tmp0, ret, 0, 3);
    return ret;
  }

  public double[] TransformDoubleNormal(double x, double y, double z) {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr tmp0 = vtkLinearTransform_TransformDoubleNormal_17(ptr0, x, y, z);
    double[] ret = new double[3];
    Marshal.Copy(tmp0, ret, 0, 3);
    return ret;
  }

  /// <summary>
  /// Uses the same three-element copy-out as TransformNormal but through the native vector entry
  /// point; the components are passed as separate arguments rather than an array.
  /// </summary>
  public double[] TransformVector(double x, double y, double z) {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr tmp0 = vtkLinearTransform_TransformVector_18(ptr0, x, y, z);
    double[] ret = new double[3];
    Marshal.Copy(tmp0, ret, 0, 3);
    return ret;
  }

  /// <summary>
  /// Like TransformFloatNormal, this copies three floats into a new float[3], but through the
  /// native float vector entry point.
  /// </summary>
  public float[] TransformFloatVector(float x, float y, float z) {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr tmp0 = vtkLinearTransform_TransformFloatVector_19(ptr0, x, y, z);
    float[] ret = new float[3];
    Marshal.Copy(tmp0, ret, 0, 3);
    return ret;
  }

  public double[] TransformDoubleVector(double x, double y, double z) {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr tmp0 = vtkLinearTransform_TransformDoubleVector_20(ptr0, x, y, z);
    double[] ret = new double[3];
    Marshal.Copy(tmp0, ret, 0, 3);
    return ret;
  }

  /// <summary>
  /// Each call wraps the returned pointer in a new vtkLinearTransform, so repeated calls give
  /// distinct managed wrappers.
  /// </summary>
  public vtkLinearTransform GetLinearInverse() {
    IntPtr ptr0 = vtkLinearTransform_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp0 = vtkLinearTransform_GetLinearInverse_21(ptr0);
    vtkLinearTransform ret = new vtkLinearTransform(stmp0, false);
    return ret;
  }

  /// <summary>
  /// vtkLinearTransform_I_11 supplies the native pointer. If it or SetNativePointer throws, created
  /// stays false and base.Dispose(true) runs in finally before the exception leaves the
  /// constructor.
  /// </summary>
  public vtkLinearTransform() : base(false) {
    bool created = false;
    try {
      IntPtr stmp0 = vtkLinearTransform_I_11();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }
  }

  /// <summary>
  /// Passes donothing straight to the base constructor, and no native object is created here.
  /// </summary>
  public vtkLinearTransform(bool donothing) : base(donothing) {
  }

  public vtkLinearTransform(IntPtr native, bool bConst) : base(native, bConst) {
  }

  private void Dispose_vtkLinearTransform() {
  }

  /// <summary>
  /// The per-class hook runs inside try so that base.Dispose(true) in finally runs even if the hook
  /// throws; disposing=false goes straight to the base.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        Dispose_vtkLinearTransform();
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
