namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// <para>
/// an ordered list of Props
/// </para>
/// </summary>
public partial class vtkPropCollection : vtkCollection {
  #region Exposed vtkPropCollection methods
  /// <summary>
  /// Return class name (type) of this object.
  /// </summary>
  public new string GetClassName() {
    // Each call downcasts again, so a collection holding a non-collection native pointer throws
    // rather than forwarding it.
    IntPtr this_ptr = vtkPropCollection_SafeDownCast_24(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr tn_ptr = vtkPropCollection_GetClassName_22(this_ptr);
    return Marshal.PtrToStringAnsi(tn_ptr);
  }
  /// <summary>
  /// Create an object with Debug turned off and modified time initialized
  /// to zero.
  /// </summary>
  public new vtkPropCollection NewInstance() {
    IntPtr this_ptr = vtkPropCollection_SafeDownCast_24(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkPropCollection_NewInstance_23(this_ptr);
    return new vtkPropCollection(loc_ptr, false);
  }
  /// <summary>
  /// A zero result from the native downcast is wrapped as is; only a zero argument pointer is
  /// rejected here.
  /// </summary>
  public static new vtkPropCollection SafeDownCast(vtkObject o) {
    IntPtr other_ptr = o.GetNativePointer();
    if (other_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkPropCollection_SafeDownCast_24(other_ptr);
    return new vtkPropCollection(loc_ptr, false);
  }
  /// <summary>
  /// Add a prop to the list.
  /// WARNING: Replaces AddItem(vtkObject *a) of superclass.
  /// </summary>
  public void AddItem(vtkProp a) {
    // The prop is checked before this collection, so a prop without a native object throws before
    // this collection is touched.
    IntPtr ref_ptr = a.GetNativePointer();
    if (ref_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr this_ptr = vtkPropCollection_SafeDownCast_24(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // No downcast is applied to the prop pointer; the typed vtkProp parameter is what keeps
    // non-props out.
    vtkPropCollection_AddItem_25(this_ptr, ref_ptr);
  }
  /// <summary>
  /// Get next Prop in list. Return NULL when the end of the list is
  /// reached.
  /// </summary>
  public vtkProp GetNextProp() {
    IntPtr this_ptr = vtkPropCollection_SafeDownCast_24(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // At the end of the list the native call returns a null pointer, which is still wrapped, so
    // callers cannot test the result against null and must check its native pointer instead.
    IntPtr prop_ptr = vtkPropCollection_GetNextProp_26(this_ptr);
    return new vtkProp(prop_ptr, false);
  }
  /// <summary>
  /// Get last Prop in list. Return NULL if list is empty.
  /// </summary>
  public vtkProp GetLastProp() {
    IntPtr this_ptr = vtkPropCollection_SafeDownCast_24(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // On an empty list this also yields a wrapper around a null pointer rather than a null
    // reference.
    IntPtr prop_ptr = vtkPropCollection_GetLastProp_27(this_ptr);
    return new vtkProp(prop_ptr, false);
  }
  /// <summary>
  /// Return the number of paths (any 3D actors) that are contained in the
  /// composite paths of the list.
  /// </summary>
  public int GetNumberOfPaths() {
    IntPtr this_ptr = vtkPropCollection_SafeDownCast_24(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return vtkPropCollection_GetNumberOfPaths_28(this_ptr);
  }
  #endregion

  #region Constructors and Destructors
  /// <summary>
  /// The base is built without a native object so this constructor can create and attach one.
  /// </summary>
  public vtkPropCollection() : base(false) {
    bool created = false;
    try {
      IntPtr ret = vtkPropCollection_New_29();
      SetNativePointer(ret);
      created = true;
    }
    finally {
      // The wrapper is disposed only if attaching failed, leaving the thrown exception to
      // propagate.
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkPropCollection(bool donothing) : base(donothing) {
  }

  public vtkPropCollection(IntPtr native, bool bConst) : base(native, bConst) {
  }
  #endregion

  #region Internal Compiler Methods
  private void NoOp() {}

  /// <summary>
  /// The base Dispose is reached on every path, so the native reference is released even if the
  /// local cleanup throws.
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
