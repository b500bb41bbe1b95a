/*
 * Gives managed code access to a native collection of vtkStructuredPoints objects. Each instance
 * member casts m_instance through Module1.cdq and throws ApplicationException on null. Items go in
 * through AddItem (checked with Module1.cdp, stored via Module1.cds) and come back one at a time
 * from GetNextItem through Module1.cdt. Every returned object is a new managed wrapper built with
 * bConst false.
 */
namespace vtk {
[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)]
public class vtkStructuredPointsCollection : vtkCollection {
  /// <summary>
  /// Converts the pointer from Module1.vo with Marshal.PtrToStringAnsi, which returns null rather
  /// than throwing when the pointer is null.
  /// </summary>
  public string GetClassName() {
    unsafe {
      global::vtkStructuredPointsCollection* mphr_ret = Module1.cdq((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      sbyte* mphr_rsp = Module1.vo((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(mphr_result);
    }
  }
  /// <summary>
  /// The pointer from Module1.cdr is wrapped without a null check.
  /// </summary>
  public vtkStructuredPointsCollection NewInstance() {
    unsafe {
      global::vtkStructuredPointsCollection* mphr_ret = Module1.cdq((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsCollection* mphr_rsp = Module1.cdr(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredPointsCollection(mphr_result, false);
    }
  }

  /// <summary>
  /// The argument is passed through Module1.wj and null-checked, then through Module1.cdq, whose
  /// result is not checked. A failed second step therefore returns a wrapper over IntPtr.Zero, not
  /// null. A null o throws NullReferenceException at GetNativePointer. Being static and new, it
  /// hides the base SafeDownCast only when called through this type.
  /// </summary>
  public static new vtkStructuredPointsCollection SafeDownCast(vtkObject o) {
    unsafe {
      global::vtkObject* mphr_ret = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsCollection* mphr_rsp = Module1.cdq((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredPointsCollection(mphr_result, false);
    }
  }

  /// <summary>
  /// ds is resolved with Module1.cdp before this collection is resolved. Module1.cds is called only
  /// when both pointers are non-null. A null ds throws NullReferenceException at GetNativePointer.
  /// </summary>
  public void AddItem(vtkStructuredPoints ds) {
    unsafe {
      global::vtkStructuredPoints* mphr_ds = Module1.cdp((global::vtkObjectBase*)ds.GetNativePointer().ToPointer());
      if (mphr_ds == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsCollection* mphr_ret = Module1.cdq((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.cds(mphr_ret, mphr_ds);
    }
  }
  /// <summary>
  /// Wraps whatever Module1.cdt returns in a new vtkStructuredPoints. A null from cdt arrives as a
  /// wrapper over IntPtr.Zero, so the returned reference itself is never null.
  /// </summary>
  public vtkStructuredPoints GetNextItem() {
    unsafe {
      global::vtkStructuredPointsCollection* mphr_ret = Module1.cdq((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPoints* mphr_rsp = Module1.cdt(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredPoints(mphr_result, false);
    }
  }
  /// <summary>
  /// created is set only after SetNativePointer stores the pointer from Module1.cdu. Any exception
  /// before that triggers Dispose(true) in the finally block and then propagates.
  /// </summary>
  public vtkStructuredPointsCollection() : base(false) {
    bool created = false;
    try {
      unsafe {
        System.IntPtr mphr_result = new System.IntPtr(Module1.cdu());
        SetNativePointer(mphr_result);
      }

      created = true;
    } finally {
      if (!created) {
        Dispose(true);
      }
    }
  }
  public vtkStructuredPointsCollection([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// NewInstance and SafeDownCast both build their results through this constructor with bConst
  /// false.
  /// </summary>
  public vtkStructuredPointsCollection(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  void ctu() {
  }

  protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool doingDispose) {
    base.Dispose(doingDispose);
  }

}
}
