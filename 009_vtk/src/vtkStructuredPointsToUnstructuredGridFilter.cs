/*
 * Gives managed code access to a native filter typed as a vtkUnstructuredGridSource whose input is
 * a vtkImageData. Each instance member casts m_instance through Module1.cei and throws
 * ApplicationException if that returns null. The input is set with Module1.cek and read back with
 * Module1.cel. Returned pointers are wrapped in new managed objects with bConst false.
 */
namespace vtk {
[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)]
public class vtkStructuredPointsToUnstructuredGridFilter : vtkUnstructuredGridSource {
  /// <summary>
  /// Marshal.PtrToStringAnsi turns the pointer from Module1.vo into a managed string, yielding null
  /// instead of throwing when it is null.
  /// </summary>
  public string GetClassName() {
    unsafe {
      global::vtkStructuredPointsToUnstructuredGridFilter* mphr_ret = Module1.cei((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      sbyte* mphr_rsp = Module1.vo((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(mphr_result);
    }
  }
  /// <summary>
  /// The pointer from Module1.cej is wrapped without a null check, so the returned reference itself
  /// is never null.
  /// </summary>
  public vtkStructuredPointsToUnstructuredGridFilter NewInstance() {
    unsafe {
      global::vtkStructuredPointsToUnstructuredGridFilter* mphr_ret = Module1.cei((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsToUnstructuredGridFilter* mphr_rsp = Module1.cej(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredPointsToUnstructuredGridFilter(mphr_result, false);
    }
  }
  /// <summary>
  /// The argument is resolved with Module1.bbo and checked before this instance is. Only when both
  /// pointers are non-null is Module1.cek called. A null input throws NullReferenceException at
  /// GetNativePointer.
  /// </summary>
  public void SetInput(vtkImageData input) {
    unsafe {
      global::vtkImageData* mphr_input = Module1.bbo((global::vtkObjectBase*)input.GetNativePointer().ToPointer());
      if (mphr_input == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsToUnstructuredGridFilter* mphr_ret = Module1.cei((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.cek(mphr_ret, mphr_input);
    }
  }
  /// <summary>
  /// A new vtkImageData wrapper is built on every call around Module1.cel's result, with no null
  /// check on that pointer.
  /// </summary>
  public vtkImageData GetInput() {
    unsafe {
      global::vtkStructuredPointsToUnstructuredGridFilter* mphr_ret = Module1.cei((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkImageData* mphr_rsp = Module1.cel(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkImageData(mphr_result, false);
    }
  }
  /// <summary>
  /// created turns true only after SetNativePointer returns. Otherwise the finally block calls
  /// Dispose(true), and the exception from Module1.wc or SetNativePointer continues to the caller.
  /// </summary>
  public vtkStructuredPointsToUnstructuredGridFilter() : base(false) {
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
  public vtkStructuredPointsToUnstructuredGridFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// NewInstance wraps its native result through this constructor with bConst false.
  /// </summary>
  public vtkStructuredPointsToUnstructuredGridFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  void ctx() {
  }

  protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool doingDispose) {
    base.Dispose(doingDispose);
  }

}
}
