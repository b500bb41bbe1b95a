namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// <para>
/// abstract base class for reference countable objects
/// </para>
/// </summary>
/// <remarks>
/// <para>
/// This class adds a single private member namely Count and method GetCount(). It
/// also over-rides the Register() and UnRegister()
/// methods of its superclass to take advantage of reference counting.
/// </para>
/// </remarks>
public partial class vtkReferenceCount : vtkObject {
  #region Exposed vtkReferenceCount methods
  /// <summary>
  /// Return class name (type) of this object.
  /// </summary>
  public new string GetClassName() {
    // Each call downcasts again, so a pointer that is not a reference-counted native object throws
    // instead of forwarding.
    IntPtr this_ptr = vtkReferenceCount_SafeDownCast_45(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr tn_ptr = vtkReferenceCount_GetClassName_43(this_ptr);
    return Marshal.PtrToStringAnsi(tn_ptr);
  }
  /// <summary>
  /// Create an object with Debug turned off and modified time initialized
  /// to zero.
  /// </summary>
  public new vtkReferenceCount NewInstance() {
    IntPtr this_ptr = vtkReferenceCount_SafeDownCast_45(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkReferenceCount_NewInstance_44(this_ptr);
    return new vtkReferenceCount(loc_ptr, false);
  }
  /// <summary>
  /// A failed native downcast yields a wrapper over a zero pointer; only a zero argument pointer
  /// throws.
  /// </summary>
  public static new vtkReferenceCount SafeDownCast(vtkObject o) {
    IntPtr other_ptr = o.GetNativePointer();
    if (other_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkReferenceCount_SafeDownCast_45(other_ptr);
    return new vtkReferenceCount(loc_ptr, false);
  }
  #endregion

  #region Constructors and Destructors
  /// <summary>
  /// The base is built empty so the new native object can be attached here.
  /// </summary>
  public vtkReferenceCount() : base(false) {
    bool created = false;
    try {
      IntPtr ret = vtkReferenceCount_New_46();
      SetNativePointer(ret);
      created = true;
    }
    finally {
      // The wrapper is disposed only when attaching failed, and the exception still propagates.
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkReferenceCount(bool donothing) : base(donothing) {
  }

  public vtkReferenceCount(IntPtr native, bool bConst) : base(native, bConst) {
  }
  #endregion

  #region Internal Compiler Methods
  private void NoOp() {}

  /// <summary>
  /// The base Dispose runs on both paths and is protected by finally when disposing explicitly.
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
