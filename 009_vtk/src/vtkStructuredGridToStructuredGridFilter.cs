/*
 * Gives managed code access to a native filter that reads a vtkStructuredGrid and is typed here as
 * a vtkStructuredGridSource. Each member casts m_instance with Module1.cdl and throws
 * ApplicationException on null before calling any other Module1 function. Input is set through
 * Module1.cdn and read back through Module1.cdo, both as vtkStructuredGrid. Pointers returned from
 * native code are wrapped in new managed objects with bConst false.
 */
namespace vtk {
[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)]
public class vtkStructuredGridToStructuredGridFilter : vtkStructuredGridSource {
  /// <summary>
  /// Module1.vo receives the checked pointer; its result is converted by Marshal.PtrToStringAnsi,
  /// giving null if that result is a null pointer.
  /// </summary>
  public string GetClassName() {
    unsafe {
      global::vtkStructuredGridToStructuredGridFilter* mphr_ret = Module1.cdl((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      sbyte* mphr_rsp = Module1.vo((global::vtkObjectBase*)mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(mphr_result);
    }
  }
  /// <summary>
  /// Wraps the pointer from Module1.cdm without a null check, so the returned reference itself is
  /// never null.
  /// </summary>
  public vtkStructuredGridToStructuredGridFilter NewInstance() {
    unsafe {
      global::vtkStructuredGridToStructuredGridFilter* mphr_ret = Module1.cdl((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridToStructuredGridFilter* mphr_rsp = Module1.cdm(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGridToStructuredGridFilter(mphr_result, false);
    }
  }
  /// <summary>
  /// The argument is converted by Module1.cck and null-checked first, then this instance.
  /// Module1.cdn runs only if both pointers are non-null. A null input fails at GetNativePointer
  /// with NullReferenceException.
  /// </summary>
  public void SetInput(vtkStructuredGrid input) {
    unsafe {
      global::vtkStructuredGrid* mphr_input = Module1.cck((global::vtkObjectBase*)input.GetNativePointer().ToPointer());
      if (mphr_input == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGridToStructuredGridFilter* mphr_ret = Module1.cdl((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.cdn(mphr_ret, mphr_input);
    }
  }
  /// <summary>
  /// Each call allocates a new vtkStructuredGrid wrapper around the pointer from Module1.cdo, with
  /// no null check on that pointer.
  /// </summary>
  public vtkStructuredGrid GetInput() {
    unsafe {
      global::vtkStructuredGridToStructuredGridFilter* mphr_ret = Module1.cdl((global::vtkObjectBase*)m_instance.ToPointer());
      if (mphr_ret == null) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      global::vtkStructuredGrid* mphr_rsp = Module1.cdo(mphr_ret);
      System.IntPtr mphr_result = new System.IntPtr(mphr_rsp);
      return new vtkStructuredGrid(mphr_result, false);
    }
  }
  /// <summary>
  /// The finally block disposes the object only when created is still false, that is, when
  /// Module1.wc or SetNativePointer threw. The exception is then rethrown to the caller unchanged.
  /// </summary>
  public vtkStructuredGridToStructuredGridFilter() : base(false) {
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
  public vtkStructuredGridToStructuredGridFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Used by NewInstance with bConst false.
  /// </summary>
  public vtkStructuredGridToStructuredGridFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  void ctt() {
  }

  protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool doingDispose) {
    base.Dispose(doingDispose);
  }

}
}
