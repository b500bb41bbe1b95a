/*
 * Gives managed code access to a native filter typed here as a vtkPolyDataSource whose input is
 * returned as vtkImageData. Every member casts m_instance with Module1.ceb and throws
 * ApplicationException when that gives null. Native results from Module1.cec and Module1.ced are
 * wrapped in new managed objects with bConst false.
 */
namespace vtk {
[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)]
public class vtkStructuredPointsToPolyDataFilter : vtkPolyDataSource {
  /// <summary>
  /// Marshal.PtrToStringAnsi copies the string at the pointer from Module1.vo, returning null for a
  /// null pointer.
  /// </summary>
  public string GetClassName() {
    unsafe {
      global::vtkStructuredPointsToPolyDataFilter* mphr_ret = Module1.ceb((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      sbyte* mphr_rsp = Module1.vo((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(mphr_result);
    }
  }
  /// <summary>
  /// The result of Module1.cec is wrapped without a null check, so the returned reference itself is
  /// never null.
  /// </summary>
  public vtkStructuredPointsToPolyDataFilter NewInstance() {
    unsafe {
      global::vtkStructuredPointsToPolyDataFilter* mphr_ret = Module1.ceb((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsToPolyDataFilter* mphr_rsp = Module1.cec(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredPointsToPolyDataFilter(mphr_result, false);
    }
  }
  /// <summary>
  /// Returns a new vtkImageData wrapper on every call around the pointer from Module1.ced, whether
  /// or not that pointer is null.
  /// </summary>
  public vtkImageData GetInput() {
    unsafe {
      global::vtkStructuredPointsToPolyDataFilter* mphr_ret = Module1.ceb((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkImageData* mphr_rsp = Module1.ced(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkImageData(mphr_result, false);
    }
  }
  /// <summary>
  /// If Module1.wc or SetNativePointer throws, the finally block sees created still false and calls
  /// Dispose(true) before the exception propagates.
  /// </summary>
  public vtkStructuredPointsToPolyDataFilter() : base(false) {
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
  public vtkStructuredPointsToPolyDataFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// NewInstance wraps its result through this constructor with bConst false.
  /// </summary>
  public vtkStructuredPointsToPolyDataFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  void ctv() {
  }

  protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool doingDispose) {
    base.Dispose(doingDispose);
  }

}
}
