/*
 * Wraps a native parametric spline so managed code can read its class name, make or downcast
 * instances, and give it separate x, y and z splines or a point set. Every instance method unwraps
 * swigCPtr through vtkParametricSpline_SWIG_0 and passes the raw pointers of its arguments to a
 * native entry point. The default constructor builds the native object, while the other two
 * constructors only wrap an existing pointer or defer to the base.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public unsafe partial class vtkParametricSpline : vtkParametricFunction {
    public string GetClassName() {
      // PtrToStringAnsi copies the native ANSI text into a new managed string, and a zero pointer
      // gives null.
      IntPtr cPtr = vtkParametricSpline_GetClassName_18(vtkParametricSpline_SWIG_0(swigCPtr));
      return Marshal.PtrToStringAnsi(cPtr);
    }

    public vtkParametricSpline NewInstance() {
      IntPtr cPtr = vtkParametricSpline_NewInstance_19(vtkParametricSpline_SWIG_0(swigCPtr));
      return new vtkParametricSpline(cPtr, false);
    }

    public static new vtkParametricSpline SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkParametricSpline_SafeDownCast_20(vtkObject.getCPtr(o));
      return new vtkParametricSpline(cPtr, false);
    }

    public void SetXSpline(vtkSpline arg0) {
      vtkParametricSpline_SetXSpline_21(vtkParametricSpline_SWIG_0(swigCPtr), vtkSpline.getCPtr(arg0));
    }

    public void SetYSpline(vtkSpline arg0) {
      vtkParametricSpline_SetYSpline_22(vtkParametricSpline_SWIG_0(swigCPtr), vtkSpline.getCPtr(arg0));
    }

    public void SetZSpline(vtkSpline arg0) {
      vtkParametricSpline_SetZSpline_23(vtkParametricSpline_SWIG_0(swigCPtr), vtkSpline.getCPtr(arg0));
    }

    public void SetPoints(vtkPoints arg0) {
      vtkParametricSpline_SetPoints_24(vtkParametricSpline_SWIG_0(swigCPtr), vtkPoints.getCPtr(arg0));
    }

    public unsafe vtkParametricSpline() : base(false) {
      var SWIG_maybeTakeOwnershipFlag_0 = false;
      try {
        var tempptr_0 = vtkParametricSpline_SWIG_1();
        var SWIG_setCPtr_0 = new IntPtr(tempptr_0);
        SetNativePointer(SWIG_setCPtr_0);
        // The flag turns true only after SetNativePointer returns, so a throw from the native
        // constructor or from SetNativePointer makes the finally block dispose the half-built
        // wrapper.
        SWIG_maybeTakeOwnershipFlag_0 = true;
      }
      finally {
        if (!SWIG_maybeTakeOwnershipFlag_0) {
          Dispose(true);
        }
      }
    }

    public vtkParametricSpline(bool donothing) : base(donothing) {
    }

    public vtkParametricSpline(IntPtr native, bool bConst) : base(native, bConst) {
    }

    void SWIG_csharp_setup_cpp_callbacks() {
    }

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
