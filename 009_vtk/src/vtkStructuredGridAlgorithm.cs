/*
 * Gives managed code access to a native structured-grid algorithm object whose pointer is kept in
 * m_instance. Every instance member first passes that pointer to Module1.ccc to get a typed
 * vtkStructuredGridAlgorithm pointer. If that pointer is null, the member throws
 * ApplicationException before making any other native call. Object arguments are resolved and
 * checked the same way through their GetNativePointer. Native pointers that come back are wrapped
 * in new managed objects built with the (IntPtr, bool) constructor and false. All members read
 * m_instance, so the native pointer must be set before any of them is called; the parameterless
 * constructor sets it through SetNativePointer.
 */
namespace vtk {
[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)]
public class vtkStructuredGridAlgorithm : vtkAlgorithm {
  /// <summary>
  /// Passes the checked pointer to Module1.vo and copies the returned char pointer into a managed
  /// string with Marshal.PtrToStringAnsi, which returns null for a null pointer instead of
  /// throwing.
  /// </summary>
  public string GetClassName() {
    unsafe {
      // The same ccc call and null check open every instance member below, so no member passes a
      // null vtkStructuredGridAlgorithm pointer on to another Module1 function.
      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      sbyte* mphr_rsp = Module1.vo((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(mphr_result);
    }
  }
  /// <summary>
  /// The pointer from Module1.ccd is wrapped without a null check, so a null result comes back as a
  /// wrapper over IntPtr.Zero, not as a null reference.
  /// </summary>
  public vtkStructuredGridAlgorithm NewInstance() {
    unsafe {
      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridAlgorithm* mphr_rsp = Module1.ccd(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGridAlgorithm(mphr_result, false);
    }
  }

  /// <summary>
  /// Works in two steps: the argument's pointer goes through Module1.wj and is null-checked, then
  /// through Module1.ccc. A null o throws NullReferenceException at GetNativePointer before any
  /// native call. The result of ccc is not checked here, so a null from it is returned as a wrapper
  /// around IntPtr.Zero. Because it is declared new, it hides the base SafeDownCast only when
  /// called through this type.
  /// </summary>
  public static new vtkStructuredGridAlgorithm SafeDownCast(vtkObject o) {
    unsafe {
      global::vtkObject* mphr_ret = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridAlgorithm* mphr_rsp = Module1.ccc((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGridAlgorithm(mphr_result, false);
    }
  }

  /// <summary>
  /// arg0 is passed to Module1.ccf unchanged, and no range check is done in managed code. The
  /// returned pointer is wrapped whether or not it is null.
  /// </summary>
  public vtkStructuredGrid GetOutput(int arg0) {
    unsafe {
      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGrid* mphr_rsp = Module1.ccf(mphr_ret, arg0);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGrid(mphr_result, false);
    }
  }
  /// <summary>
  /// Same steps as the indexed overload, but calls the one-argument form of Module1.ccf.
  /// </summary>
  public vtkStructuredGrid GetOutput() {
    unsafe {
      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGrid* mphr_rsp = Module1.ccf(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGrid(mphr_result, false);
    }
  }
  /// <summary>
  /// Returns the general vtkDataObject wrapper built from Module1.ccg. GetStructuredGridInput gives
  /// a vtkStructuredGrid-typed result through Module1.cch instead.
  /// </summary>
  public vtkDataObject GetInput(int port) {
    unsafe {
      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkDataObject* mphr_rsp = Module1.ccg(mphr_ret, port);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkDataObject(mphr_result, false);
    }
  }
  public vtkDataObject GetInput() {
    unsafe {
      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkDataObject* mphr_rsp = Module1.ccg(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkDataObject(mphr_result, false);
    }
  }
  /// <summary>
  /// port goes to Module1.cch without a range check, and each call returns a new wrapper, even for
  /// the same native object.
  /// </summary>
  public vtkStructuredGrid GetStructuredGridInput(int port) {
    unsafe {
      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGrid* mphr_rsp = Module1.cch(mphr_ret, port);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGrid(mphr_result, false);
    }
  }
  /// <summary>
  /// The argument is resolved through Module1.xu before this instance is resolved. If either check
  /// fails, an exception is thrown and Module1.cci is never called. A null arg1 throws
  /// NullReferenceException at GetNativePointer.
  /// </summary>
  public void SetInput(int arg0, vtkDataObject arg1) {
    unsafe {
      global::vtkDataObject* mphr_arg1 = Module1.xu((global::vtkObjectBase*)arg1.GetNativePointer().ToPointer());
      if (mphr_arg1 == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.cci(mphr_ret, arg0, mphr_arg1);
    }
  }
  /// <summary>
  /// Same order and checks as the two-argument overload, ending in the shorter Module1.cci call.
  /// </summary>
  public void SetInput(vtkDataObject arg0) {
    unsafe {
      global::vtkDataObject* mphr_arg0 = Module1.xu((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
      if (mphr_arg0 == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.cci(mphr_ret, mphr_arg0);
    }
  }
  /// <summary>
  /// Follows the SetInput sequence (argument first, then this instance, both null-checked) but ends
  /// in Module1.ccj instead of cci.
  /// </summary>
  public void AddInput(int arg0, vtkDataObject arg1) {
    unsafe {
      global::vtkDataObject* mphr_arg1 = Module1.xu((global::vtkObjectBase*)arg1.GetNativePointer().ToPointer());
      if (mphr_arg1 == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.ccj(mphr_ret, arg0, mphr_arg1);
    }
  }
  /// <summary>
  /// One-argument form of the same steps, calling the two-argument Module1.ccj.
  /// </summary>
  public void AddInput(vtkDataObject arg0) {
    unsafe {
      global::vtkDataObject* mphr_arg0 = Module1.xu((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
      if (mphr_arg0 == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridAlgorithm* mphr_ret = Module1.ccc((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.ccj(mphr_ret, mphr_arg0);
    }
  }
  /// <summary>
  /// created becomes true only after SetNativePointer returns. If Module1.cce or SetNativePointer
  /// throws, the finally block calls Dispose(true) on the partly built object, and the exception
  /// still reaches the caller.
  /// </summary>
  public vtkStructuredGridAlgorithm() : base(false) {
    bool created = false;
    try {
      unsafe {
        System.IntPtr mphr_result = new System.IntPtr(Module1.cce());
        SetNativePointer(mphr_result);
      }

      created = true;
    } finally {
      if (!created) {
        Dispose(true);
      }
    }
  }
  /// <summary>
  /// Hands donothing to the base constructor and allocates nothing itself.
  /// </summary>
  public vtkStructuredGridAlgorithm([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Every member in this class that returns a vtkStructuredGridAlgorithm builds it through this
  /// constructor with bConst false.
  /// </summary>
  public vtkStructuredGridAlgorithm(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  void ctr() {
  }

  /// <summary>
  /// Adds nothing to the base cleanup; the constructor's failure path reaches base.Dispose through
  /// this override.
  /// </summary>
  protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool doingDispose) {
    base.Dispose(doingDispose);
  }

}
}
