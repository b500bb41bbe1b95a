/*
 * Wraps a native algorithm object whose outputs come back as vtkUndirectedGraph wrappers and whose
 * inputs are given as vtkDataObject instances. Each method casts the stored pointer with
 * vtkUndirectedGraphAlgorithm_cast and throws ApplicationException when that yields zero. Both
 * SetInput overloads also check their argument through a vtkDataObject downcast first. Results are
 * wrapped fresh on every call, so two GetOutput calls give two distinct managed objects over
 * whatever pointers the native side returns.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkUndirectedGraphAlgorithm : vtkAlgorithm {
    public new string GetClassName() {
      IntPtr tempReturn;
      IntPtr tempthis = vtkUndirectedGraphAlgorithm_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      tempReturn = vtkUndirectedGraphAlgorithm_GetClassName_03(tempthis);
      // PtrToStringAnsi copies the native characters into a new string, or gives null for a zero
      // pointer.
      return Marshal.PtrToStringAnsi(tempReturn);
    }

    public new vtkUndirectedGraphAlgorithm NewInstance() {
      IntPtr tempthis = vtkUndirectedGraphAlgorithm_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The returned pointer is wrapped with bConst false and is not checked for zero.
      return new vtkUndirectedGraphAlgorithm(vtkUndirectedGraphAlgorithm_NewInstance_04(tempthis), false);
    }

    public static new vtkUndirectedGraphAlgorithm SafeDownCast(vtkObject o) {
      IntPtr cppResult = o.GetNativePointer();
      // A null o throws NullReferenceException before this native downcast.
      IntPtr tempPointer0 = (IntPtr) vtkObject_SafeDownCast_05(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Only the vtkObject downcast was checked; this cast's result is wrapped as it is.
      IntPtr tempPointer1 = (IntPtr) vtkUndirectedGraphAlgorithm_cast(tempPointer0);
      return new vtkUndirectedGraphAlgorithm(tempPointer1, false);
    }

    /// <summary>
    /// The port index is passed unchecked, and a zero result from native code still yields a
    /// wrapper object rather than null.
    /// </summary>
    public new vtkUndirectedGraph GetOutput(int index) {
      IntPtr tempthis = vtkUndirectedGraphAlgorithm_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return new vtkUndirectedGraph(vtkUndirectedGraphAlgorithm_GetOutput_07(tempthis, index), false);
    }

    public new vtkUndirectedGraph GetOutput() {
      IntPtr tempthis = vtkUndirectedGraphAlgorithm_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Same as GetOutput(int) but calls the entry point that takes no index, again without a zero
      // check on the result.
      return new vtkUndirectedGraph(vtkUndirectedGraphAlgorithm_GetOutput_08(tempthis), false);
    }

    public new void SetInput(int index, vtkDataObject obj) {
      // The input is downcast and checked before this object is cast, so a wrong input throws
      // before anything reaches the native SetInput; a null obj throws NullReferenceException.
      IntPtr cppResult = obj.GetNativePointer();
      IntPtr tempPointer0 = (IntPtr) vtkDataObject_SafeDownCast_09(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr tempthis = vtkUndirectedGraphAlgorithm_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The index is forwarded as given, with no range check on the managed side.
      vtkUndirectedGraphAlgorithm_SetInput_010(tempthis, index, tempPointer0);
    }

    public new void SetInput(vtkDataObject obj) {
      IntPtr cppResult = obj.GetNativePointer();
      // This uses a different downcast entry point from the indexed overload but applies the same
      // zero check.
      IntPtr tempPointer0 = (IntPtr) vtkDataObject_SafeDownCast_011(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr tempthis = vtkUndirectedGraphAlgorithm_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      vtkUndirectedGraphAlgorithm_SetInput_012(tempthis, tempPointer0);
    }

    public vtkUndirectedGraphAlgorithm() : base(false) {
      bool tempOwn = false;
      try {
        // A failure in creation or SetNativePointer leaves tempOwn false, so the finally disposes
        // the base object.
        SetNativePointer(vtkUndirectedGraphAlgorithm_New_0113());
        tempOwn = true;
      }
      finally {
        if (!tempOwn)
          base.Dispose(true);
      }
    }

    public vtkUndirectedGraphAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }

    /// <summary>
    /// Wraps an existing native pointer; the methods above use it with bConst false.
    /// </summary>
    public vtkUndirectedGraphAlgorithm(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }

    #region Chain Dispatch

    private void CppDelete() {
    }

    #endregion

    protected override void Dispose([MarshalAs(UnmanagedType.U1) ]bool disposing) {
      if (disposing) {
        // Both branches pass the flag straight to the base, with no extra cleanup here.
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
