namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// <para>
/// evaluate quadric function
/// </para>
/// </summary>
/// <remarks>
/// <para>
/// vtkQuadric evaluates a function <p>F(x,y,z)</p> = a<sub>0</sub>x<sup>2</sup> + a<sub>1</sub>y<sup>2</sup>
/// + a<sub>2</sub>z<sup>2</sup> + a<sub>3</sub>xy + a<sub>4</sub>yz + a<sub>5</sub>xz + a<sub>6</sub>x + a<sub>7</sub>y
/// + a<sub>8</sub>z + a<sub>9</sub>.
/// To use this function, you typically set the function values <p>a<sub>0</sub></p>
/// - <p>a<sub>9</sub></p>, and then use it as input to a vtkSampleFunction, which
/// in turn can serve as input to a vtkContourFilter. (Note: gradients are computed
/// analytically.) Although the function is non-linear, it is possible to create planar
/// cuts and quadric hyperboloid/ellipsoids are simple to generate.
/// </para>
/// </remarks>
public partial class vtkQuadric : vtkImplicitFunction {
  #region Exposed vtkQuadric methods
  /// <summary>
  /// Return class name (type) of this object.
  /// </summary>
  public new string GetClassName() {
    // Each call downcasts again, so a pointer that is not a native quadric throws instead of being
    // used.
    IntPtr this_ptr = vtkQuadric_SafeDownCast_39(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr tn_ptr = vtkQuadric_GetClassName_37(this_ptr);
    return Marshal.PtrToStringAnsi(tn_ptr);
  }
  /// <summary>
  /// Create an object with Debug turned off and modified time initialized
  /// to zero.
  /// </summary>
  public new vtkQuadric NewInstance() {
    IntPtr this_ptr = vtkQuadric_SafeDownCast_39(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkQuadric_NewInstance_38(this_ptr);
    return new vtkQuadric(loc_ptr, false);
  }
  /// <summary>
  /// A failed native downcast yields a wrapper over a zero pointer; only a zero argument throws.
  /// </summary>
  public static new vtkQuadric SafeDownCast(vtkObject o) {
    IntPtr other_ptr = o.GetNativePointer();
    if (other_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkQuadric_SafeDownCast_39(other_ptr);
    return new vtkQuadric(loc_ptr, false);
  }
  /// <summary>
  /// Evaluate quadric equation.
  /// </summary>
  public double EvaluateFunction(double x, double y, double z) {
    // The evaluation takes place entirely in native code with the coefficients last set.
    IntPtr this_ptr = vtkQuadric_SafeDownCast_39(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return vtkQuadric_EvaluateFunction_40(this_ptr, x, y, z);
  }
  /// <summary>
  /// Set function coefficients.
  /// </summary>
  public void SetCoefficients(double a0, double a1, double a2, double a3, double a4, double a5, double a6, double a7, double a8, double a9) {
    // Coefficients map in order to the terms listed above: a0 for x squared through a9 for the
    // constant. For example, 1,1,1,0,0,0,0,0,0,-1 gives x²+y²+z²-1, which is zero on the unit
    // sphere.
    IntPtr this_ptr = vtkQuadric_SafeDownCast_39(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkQuadric_SetCoefficients_41(this_ptr, a0, a1, a2, a3, a4, a5, a6, a7, a8, a9);
  }
  #endregion

  #region Constructors and Destructors
  /// <summary>
  /// The base is built empty so the new native quadric can be attached here.
  /// </summary>
  public vtkQuadric() : base(false) {
    bool created = false;
    try {
      IntPtr ret = vtkQuadric_New_42();
      SetNativePointer(ret);
      created = true;
    }
    finally {
      // The wrapper is disposed only when attaching failed.
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkQuadric(bool donothing) : base(donothing) {
  }

  public vtkQuadric(IntPtr native, bool bConst) : base(native, bConst) {
  }
  #endregion

  #region Internal Compiler Methods
  private void NoOp() {}

  /// <summary>
  /// The base Dispose is guaranteed by finally on the explicit path.
  /// </summary>
  protected override void Dispose(bool underlying) {
    if (underlying) {
      try {
        NoOp();
      }
      finally {
        base.Dispose(underlying);
      }
    }
    else {
      base.Dispose(underlying);
    }
  }
  #endregion
}
}
