namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// <para>
/// fourth order Runge-Kutta initial value
/// problem solver
/// </para>
/// </summary>
/// <remarks>
/// <para>
/// vtkRungeKutta4 is an initial value problem solver that uses Runge-Kutta
/// fourth order with adaptive step size to solve initial value problems
/// (see text books for more information).
/// </para>
/// </remarks>
public partial class vtkRungeKutta4 : vtkInitialValueProblemSolver {
  #region Exposed vtkRungeKutta4 methods
  /// <summary>
  /// Return class name (type) of this object.
  /// </summary>
  public new string GetClassName() {
    // Each call downcasts again, so a pointer that is not a native fourth-order solver throws.
    IntPtr this_ptr = vtkRungeKutta4_SafeDownCast_53(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr tn_ptr = vtkRungeKutta4_GetClassName_51(this_ptr);
    return Marshal.PtrToStringAnsi(tn_ptr);
  }
  /// <summary>
  /// Create an object with Debug turned off and modified time initialized
  /// to zero.
  /// </summary>
  public new vtkRungeKutta4 NewInstance() {
    IntPtr this_ptr = vtkRungeKutta4_SafeDownCast_53(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkRungeKutta4_NewInstance_52(this_ptr);
    return new vtkRungeKutta4(loc_ptr, false);
  }
  /// <summary>
  /// A failed native downcast yields a wrapper over a zero pointer; only a zero input pointer
  /// throws.
  /// </summary>
  public static new vtkRungeKutta4 SafeDownCast(vtkObject o) {
    IntPtr other_ptr = o.GetNativePointer();
    if (other_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkRungeKutta4_SafeDownCast_53(other_ptr);
    return new vtkRungeKutta4(loc_ptr, false);
  }
  #endregion

  #region Constructors and Destructors
  /// <summary>
  /// The base is built empty so the new native solver can be attached here.
  /// </summary>
  public vtkRungeKutta4() : base(false) {
    bool created = false;
    try {
      IntPtr ret = vtkRungeKutta4_New_54();
      SetNativePointer(ret);
      created = true;
    }
    finally {
      // The wrapper is disposed only when attaching failed, leaving the exception to propagate.
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkRungeKutta4(bool donothing) : base(donothing) {
  }

  public vtkRungeKutta4(IntPtr native, bool bConst) : base(native, bConst) {
  }
  #endregion

  #region Internal Compiler Methods
  private void NoOp() {}

  /// <summary>
  /// The base Dispose runs on every path, guarded by finally on the explicit path.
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
