/*
 * Gives managed code access to a native filter that takes a vtkStructuredGrid input and is typed
 * here as a vtkPolyDataSource. Each member casts m_instance through Module1.cdh and throws
 * ApplicationException if the result is null, before any other Module1 call. SetInput and GetInput
 * pair up over Module1.cdj and cdk, both using the structured-grid type. Returned pointers become
 * new managed wrappers constructed with bConst false.
 */
namespace vtk {
[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)]
public class vtkStructuredGridToPolyDataFilter : vtkPolyDataSource {
  /// <summary>
  /// Copies the pointer returned by Module1.vo into a managed string with Marshal.PtrToStringAnsi,
  /// which yields null when that pointer is null.
  /// </summary>
  public string GetClassName() {
    unsafe {
      global::vtkStructuredGridToPolyDataFilter* mphr_ret = Module1.cdh((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      sbyte* mphr_rsp = Module1.vo((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(mphr_result);
    }
  }
  /// <summary>
  /// The result of Module1.cdi is wrapped unchecked, so a null comes back as a wrapper over
  /// IntPtr.Zero.
  /// </summary>
  public vtkStructuredGridToPolyDataFilter NewInstance() {
    unsafe {
      global::vtkStructuredGridToPolyDataFilter* mphr_ret = Module1.cdh((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridToPolyDataFilter* mphr_rsp = Module1.cdi(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGridToPolyDataFilter(mphr_result, false);
    }
  }
  /// <summary>
  /// The input is cast with Module1.cck and checked before this instance is. A failure on either
  /// side throws before Module1.cdj runs. A null input throws NullReferenceException at
  /// GetNativePointer.
  /// </summary>
  public void SetInput(vtkStructuredGrid input) {
    unsafe {
      global::vtkStructuredGrid* mphr_input = Module1.cck((global::vtkObjectBase*)input.GetNativePointer().ToPointer());
      if (mphr_input == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridToPolyDataFilter* mphr_ret = Module1.cdh((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.cdj(mphr_ret, mphr_input);
    }
  }
  /// <summary>
  /// Builds a new vtkStructuredGrid wrapper on each call, so two calls return distinct managed
  /// objects even when Module1.cdk returns the same pointer.
  /// </summary>
  public vtkStructuredGrid GetInput() {
    unsafe {
      global::vtkStructuredGridToPolyDataFilter* mphr_ret = Module1.cdh((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGrid* mphr_rsp = Module1.cdk(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGrid(mphr_result, false);
    }
  }
  /// <summary>
  /// If Module1.wc or SetNativePointer throws, created stays false and the finally block disposes
  /// the partly built object before the exception leaves the constructor.
  /// </summary>
  public vtkStructuredGridToPolyDataFilter() : base(false) {
    bool created = false;
    try {
      unsafe {
        System.IntPtr mphr_result = new System.IntPtr(Module1.wc());
        SetNativePointer(mphr_result);
      }

      created = true;
    } finally {
      if (!created) {
        Dispose(true);
      }
    }
  }
  public vtkStructuredGridToPolyDataFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// NewInstance wraps its native result through this constructor with bConst false.
  /// </summary>
  public vtkStructuredGridToPolyDataFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  void cts() {
  }

  protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool doingDispose) {
    base.Dispose(doingDispose);
  }

}
}
