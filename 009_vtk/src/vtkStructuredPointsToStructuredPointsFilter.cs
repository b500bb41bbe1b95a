/*
 * Gives managed code access to a native filter typed as a vtkStructuredPointsSource whose input is
 * a vtkImageData. Each member casts m_instance through Module1.cee and throws ApplicationException
 * when that yields null. SetInput and GetInput form a pair over Module1.ceg and ceh. Returned
 * native pointers become new managed wrappers with bConst false.
 */
namespace vtk {
[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)]
public class vtkStructuredPointsToStructuredPointsFilter : vtkStructuredPointsSource {
  /// <summary>
  /// The pointer from Module1.vo is copied into a managed string by Marshal.PtrToStringAnsi, or
  /// becomes null if that pointer is null.
  /// </summary>
  public string GetClassName() {
    unsafe {
      global::vtkStructuredPointsToStructuredPointsFilter* mphr_ret = Module1.cee((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      sbyte* mphr_rsp = Module1.vo((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(mphr_result);
    }
  }
  /// <summary>
  /// Module1.cef's result is wrapped unchecked, so a null result comes back as a wrapper over
  /// IntPtr.Zero.
  /// </summary>
  public vtkStructuredPointsToStructuredPointsFilter NewInstance() {
    unsafe {
      global::vtkStructuredPointsToStructuredPointsFilter* mphr_ret = Module1.cee((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsToStructuredPointsFilter* mphr_rsp = Module1.cef(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredPointsToStructuredPointsFilter(mphr_result, false);
    }
  }
  /// <summary>
  /// The input is cast through Module1.bbo and checked before this instance. Module1.ceg is reached
  /// only when both pointers are non-null. A null input throws NullReferenceException at
  /// GetNativePointer, before any native call.
  /// </summary>
  public void SetInput(vtkImageData input) {
    unsafe {
      global::vtkImageData* mphr_input = Module1.bbo((global::vtkObjectBase*)input.GetNativePointer().ToPointer());
      if (mphr_input == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredPointsToStructuredPointsFilter* mphr_ret = Module1.cee((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.ceg(mphr_ret, mphr_input);
    }
  }
  /// <summary>
  /// Each call creates a new vtkImageData wrapper around Module1.ceh's result, so reference
  /// equality between two results does not follow from the same native input.
  /// </summary>
  public vtkImageData GetInput() {
    unsafe {
      global::vtkStructuredPointsToStructuredPointsFilter* mphr_ret = Module1.cee((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkImageData* mphr_rsp = Module1.ceh(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkImageData(mphr_result, false);
    }
  }
  /// <summary>
  /// The try/finally disposes the object only if Module1.wc or SetNativePointer threw before
  /// created was set. The exception is not swallowed.
  /// </summary>
  public vtkStructuredPointsToStructuredPointsFilter() : base(false) {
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
  public vtkStructuredPointsToStructuredPointsFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// NewInstance builds its result through this constructor with bConst false.
  /// </summary>
  public vtkStructuredPointsToStructuredPointsFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  void ctw() {
  }

  protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool doingDispose) {
    base.Dispose(doingDispose);
  }

}
}
