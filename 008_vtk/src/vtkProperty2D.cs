namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// <para>
/// represent the properties of a 2D entity
/// </para>
/// </summary>
/// <remarks>
/// <para>
/// This class provides a set of properties that can be attached to a vtk2DActor
/// to affect its appearance, including line width and point size. The display
/// location for the object can also be set to top-most or background by using the
/// SetDisplayLocation() methods. The Properties may be assigned to vtkActors,
/// and their appearance may be affected in different ways (such as color) by
/// interaction.  Its Render() method is called when readying the 2D pipeline to
/// produce an image.  If objects are being peek picked the PeekShader() method is
/// called.
/// </para>
/// <para>
/// Properties are defined for 2D points, lines, and polygonal facets (e.g., polygons and triangle strips).
/// </para>
/// <para>
/// This class may be subclassed to create specialized properties, or create
/// properties with additional capabilities.
/// </para>
/// </remarks>
public partial class vtkProperty2D : vtkObject {
  #region Exposed vtkProperty2D methods
  /// <summary>
  /// Return class name (type) of this object.
  /// </summary>
  public new string GetClassName() {
    // Every call downcasts again, so a wrapper whose pointer is not a native 2D property throws
    // instead of forwarding.
    IntPtr this_ptr = vtkProperty2D_SafeDownCast_32(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr tn_ptr = vtkProperty2D_GetClassName_30(this_ptr);
    return Marshal.PtrToStringAnsi(tn_ptr);
  }
  /// <summary>
  /// Create an object with Debug turned off and modified time initialized
  /// to zero.
  /// </summary>
  public new vtkProperty2D NewInstance() {
    // The native instance is of the same runtime type and starts with no state copied from this
    // one.
    IntPtr this_ptr = vtkProperty2D_SafeDownCast_32(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkProperty2D_NewInstance_31(this_ptr);
    return new vtkProperty2D(loc_ptr, false);
  }
  /// <summary>
  /// The result may wrap a zero pointer when the native type does not match; only a zero input
  /// pointer throws.
  /// </summary>
  public static new vtkProperty2D SafeDownCast(vtkObject o) {
    IntPtr other_ptr = o.GetNativePointer();
    if (other_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkProperty2D_SafeDownCast_32(other_ptr);
    return new vtkProperty2D(loc_ptr, false);
  }
  /// <summary>
  /// Copy the properties instance variables from the argument into this
  /// instance.
  /// </summary>
  public void DeepCopy(vtkProperty2D p) {
    // The source is downcast too, so copying from an object that is not a native 2D property
    // throws before anything is changed.
    IntPtr p_ptr = vtkProperty2D_SafeDownCast_32(p.GetNativePointer());
    if (p_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr this_ptr = vtkProperty2D_SafeDownCast_32(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The argument order is destination first, source second; swapping them would overwrite the
    // source.
    vtkProperty2D_DeepCopy_33(this_ptr, p_ptr);
  }
  /// <summary>
  /// The foreground and background setters take no arguments and only change where the object is
  /// drawn.
  /// </summary>
  public void SetDisplayLocationToBackground() {
    IntPtr this_ptr = vtkProperty2D_SafeDownCast_32(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkProperty2D_SetDisplayLocationToBackground_34(this_ptr);
  }
  public void SetDisplayLocationToForeground() {
    IntPtr this_ptr = vtkProperty2D_SafeDownCast_32(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkProperty2D_SetDisplayLocationToForeground_35(this_ptr);
  }
  #endregion

  #region Constructors and Destructors
  /// <summary>
  /// The base is built empty so the freshly created native object can be attached here.
  /// </summary>
  public vtkProperty2D() : base(false) {
    bool created = false;
    try {
      IntPtr ret = vtkProperty2D_New_36();
      SetNativePointer(ret);
      created = true;
    }
    finally {
      // A failed attach disposes the partly built wrapper, and the exception still propagates.
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkProperty2D(bool donothing) : base(donothing) {
  }

  public vtkProperty2D(IntPtr native, bool bConst) : base(native, bConst) {
  }
  #endregion

  #region Internal Compiler Methods
  private void NoOp() {}

  /// <summary>
  /// The base Dispose runs on both paths and is guarded by finally when disposing explicitly.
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
