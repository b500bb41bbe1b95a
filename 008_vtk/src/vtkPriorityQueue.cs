namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// <para>
/// perform operations on binary tree heap
/// </para>
/// </summary>
public partial class vtkPriorityQueue : vtkObject {
  #region Exposed vtkPriorityQueue methods
  /// <summary>
  /// Return class name (type) of this object.
  /// </summary>
  public new string GetClassName() {
    // The native downcast is repeated on every call rather than cached, so a wrapper whose pointer
    // no longer holds a native priority queue fails here with an exception instead of forwarding a
    // mistyped pointer.
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The returned pointer refers to a native string and is only read; it is copied into a managed
    // string before returning.
    IntPtr tn_ptr = vtkPriorityQueue_GetClassName_11(this_ptr);
    return Marshal.PtrToStringAnsi(tn_ptr);
  }
  /// <summary>
  /// Create an object with Debug turned off and modified time initialized
  /// to zero.
  /// </summary>
  public new vtkPriorityQueue NewInstance() {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkPriorityQueue_NewInstance_12(this_ptr);
    // The false flag marks the wrapper as non-const; the new native object is wrapped without a
    // further type check.
    return new vtkPriorityQueue(loc_ptr, false);
  }
  /// <summary>
  /// Only a zero native pointer on the argument is rejected; if the native downcast itself fails,
  /// the result wraps a zero pointer and the first method called on it throws.
  /// </summary>
  public static new vtkPriorityQueue SafeDownCast(vtkObject o) {
    IntPtr other_ptr = o.GetNativePointer();
    if (other_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkPriorityQueue_SafeDownCast_13(other_ptr);
    return new vtkPriorityQueue(loc_ptr, false);
  }
  /// <summary>
  /// Specify the allocation size (memory limit). Use this to reduce the
  /// memory requirements for large queues, but only if the priority queue
  /// is relatively shallow.
  /// 
  /// Alternatively, by specifying an allocation extent, the memory is allocated
  /// in increments of the extent.
  /// </summary>
  public void Allocate(int sz, int ext) {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkPriorityQueue_Allocate_14(this_ptr, sz, ext);
  }
  /// <summary>
  /// Insert an item into the queue with the specified priority (smaller
  /// priorities enter the queue closer to the top).
  /// </summary>
  public void Insert(double priority, int id) {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkPriorityQueue_Insert_15(this_ptr, priority, id);
  }
  /// <summary>
  /// Remove and return id with next highest priority from list.
  /// </summary>
  public int Pop(int location) {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The location is passed through unchecked, so any range rule on it belongs to the native
    // queue.
    return vtkPriorityQueue_Pop_16(this_ptr, location);
  }
  /// <summary>
  /// Return id at given position in list. 
  /// </summary>
  public int Peek(int location) {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return vtkPriorityQueue_Peek_17(this_ptr, location);
  }
  /// <summary>
  /// Delete item with matching id. The id should match a previous inserted
  /// id. A value of -VTK_FLOAT_MAX is returned if no id found, otherwise
  /// the priority associated with the id is returned.
  /// </summary>
  public double DeleteId(int id) {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // Callers must compare the result against the not-found value described above rather than
    // treating every return as a priority.
    return vtkPriorityQueue_DeleteId_18(this_ptr, id);
  }
  /// <summary>
  /// Given a id, return the priority associated with it.
  /// </summary>
  public double GetPriority(int id) {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return vtkPriorityQueue_GetPriority_19(this_ptr, id);
  }
  /// <summary>
  /// Return the number of items in the queue.
  /// </summary>
  public int GetNumberOfItems() {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return vtkPriorityQueue_GetNumberOfItems_20(this_ptr);
  }
  public void Reset() {
    IntPtr this_ptr = vtkPriorityQueue_SafeDownCast_13(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkPriorityQueue_Reset_21(this_ptr);
  }
  #endregion

  #region Constructors and Destructors
  /// <summary>
  /// The base is built empty so this constructor can attach a freshly created native object itself.
  /// </summary>
  public vtkPriorityQueue() : base(false) {
    bool created = false;
    try {
      IntPtr ret = vtkPriorityQueue_New_10();
      SetNativePointer(ret);
      created = true;
    }
    finally {
      // Disposing only when SetNativePointer never completed releases a half-built wrapper without
      // masking the original exception.
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  /// <summary>
  /// This creates no native object, so a subclass or caller must attach one before any method is
  /// used.
  /// </summary>
  public vtkPriorityQueue(bool donothing) : base(donothing) {
  }

  public vtkPriorityQueue(IntPtr native, bool bConst) : base(native, bConst) {
  }
  #endregion

  #region Internal Compiler Methods
  private void NoOp() {}

  /// <summary>
  /// The base Dispose always runs, even if the per-class cleanup step throws, so native resources
  /// are released on both the explicit and finalizer paths.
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
