/*
 * Wraps a native pipeline algorithm, exposing its output either as a generic data object or as one
 * of several typed wrappers, and letting callers set or add input data objects. Every instance
 * method unwraps swigCPtr through vtkPassInputTypeAlgorithm_SWIG_0 and passes plain ints and
 * argument pointers straight to the matching native entry point. Results come back as raw
 * pointers, which are wrapped with bConst false.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public unsafe partial class vtkPassInputTypeAlgorithm : vtkAlgorithm {
    public string GetClassName() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetClassName_28(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return Marshal.PtrToStringAnsi(cPtr);
    }

    public vtkPassInputTypeAlgorithm NewInstance() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_NewInstance_29(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkPassInputTypeAlgorithm(cPtr, false);
    }

    public static new vtkPassInputTypeAlgorithm SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_SafeDownCast_30(vtkObject.getCPtr(o));
      return new vtkPassInputTypeAlgorithm(cPtr, false);
    }

    /// <summary>
    /// This overload forwards arg0 to a native entry point that is separate from the one used by
    /// the parameterless GetOutput.
    /// </summary>
    public vtkDataObject GetOutput(int arg0) {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetOutput_31(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr), arg0);
      return new vtkDataObject(cPtr, false);
    }

    /// <summary>
    /// The new modifier hides the base class's GetOutput, so a call made through a vtkAlgorithm
    /// reference binds to the base version, not to this one.
    /// </summary>
    public new vtkDataObject GetOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetOutput_32(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkDataObject(cPtr, false);
    }

    /// <summary>
    /// Each typed getter from here to GetGraphOutput picks its managed wrapper by which method is
    /// called, not by checking the native object, and it wraps whatever pointer the native side
    /// returns.
    /// </summary>
    public vtkPolyData GetPolyDataOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetPolyDataOutput_33(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkPolyData(cPtr, false);
    }

    public vtkStructuredPoints GetStructuredPointsOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetStructuredPointsOutput_34(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkStructuredPoints(cPtr, false);
    }

    public vtkImageData GetImageDataOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetImageDataOutput_35(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkImageData(cPtr, false);
    }

    public vtkStructuredGrid GetStructuredGridOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetStructuredGridOutput_36(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkStructuredGrid(cPtr, false);
    }

    public vtkUnstructuredGrid GetUnstructuredGridOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetUnstructuredGridOutput_37(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkUnstructuredGrid(cPtr, false);
    }

    public vtkRectilinearGrid GetRectilinearGridOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetRectilinearGridOutput_38(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkRectilinearGrid(cPtr, false);
    }

    public vtkTable GetTableOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetTableOutput_39(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkTable(cPtr, false);
    }

    public vtkGraph GetGraphOutput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetGraphOutput_40(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkGraph(cPtr, false);
    }

    /// <summary>
    /// The input comes back as a plain vtkDataObject wrapper. A caller that needs a subtype can
    /// pass it to that subtype's SafeDownCast.
    /// </summary>
    public vtkDataObject GetInput() {
      IntPtr cPtr = vtkPassInputTypeAlgorithm_GetInput_41(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr));
      return new vtkDataObject(cPtr, false);
    }

    /// <summary>
    /// The SetInput and AddInput pairs each call two distinct native entry points: the two-argument
    /// form forwards arg0 first, and the one-argument form omits it.
    /// </summary>
    public void SetInput(int arg0, vtkDataObject arg1) {
      vtkPassInputTypeAlgorithm_SetInput_42(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr), arg0, vtkDataObject.getCPtr(arg1));
    }

    public void SetInput(vtkDataObject arg0) {
      vtkPassInputTypeAlgorithm_SetInput_43(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr), vtkDataObject.getCPtr(arg0));
    }

    public void AddInput(int arg0, vtkDataObject arg1) {
      vtkPassInputTypeAlgorithm_AddInput_44(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr), arg0, vtkDataObject.getCPtr(arg1));
    }

    public void AddInput(vtkDataObject arg0) {
      vtkPassInputTypeAlgorithm_AddInput_45(vtkPassInputTypeAlgorithm_SWIG_0(swigCPtr), vtkDataObject.getCPtr(arg0));
    }

    public unsafe vtkPassInputTypeAlgorithm() : base(false) {
      var SWIG_maybeTakeOwnershipFlag_0 = false;
      try {
        var tempptr_0 = vtkPassInputTypeAlgorithm_SWIG_1();
        var SWIG_setCPtr_0 = new IntPtr(tempptr_0);
        SetNativePointer(SWIG_setCPtr_0);
        // The flag becomes true only after SetNativePointer returns, so any throw before that
        // point makes the finally block dispose the partly built wrapper.
        SWIG_maybeTakeOwnershipFlag_0 = true;
      }
      finally {
        if (!SWIG_maybeTakeOwnershipFlag_0) {
          Dispose(true);
        }
      }
    }

    public vtkPassInputTypeAlgorithm(bool donothing) : base(donothing) {
    }

    public vtkPassInputTypeAlgorithm(IntPtr native, bool bConst) : base(native, bConst) {
    }

    void SWIG_csharp_setup_cpp_callbacks() {
    }

    /// <summary>
    /// With SWIG_disposing true, the empty try leaves only base.Dispose(true) in finally. Otherwise
    /// base.Dispose(false) runs.
    /// </summary>
    protected override void Dispose(bool SWIG_disposing) {
      if (SWIG_disposing) {
        try {
        } finally {
          base.Dispose(true);
        }
      }
      else {
        base.Dispose(false);
      }
    }

  }

}
