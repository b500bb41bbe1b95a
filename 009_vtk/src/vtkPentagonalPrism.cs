/*
 * Wraps a native vtkCell3D subclass so managed code can read its class name, create a new
 * instance, or downcast a general object to this type. Instance calls unwrap swigCPtr through
 * vtkPentagonalPrism_SWIG_0. The default constructor builds the native cell, while the other
 * constructors only wrap a given pointer or defer to the base.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public unsafe partial class vtkPentagonalPrism : vtkCell3D {
    public string GetClassName() {
      IntPtr cPtr = vtkPentagonalPrism_GetClassName_12(vtkPentagonalPrism_SWIG_0(swigCPtr));
      return Marshal.PtrToStringAnsi(cPtr);
    }

    public vtkPentagonalPrism NewInstance() {
      IntPtr cPtr = vtkPentagonalPrism_NewInstance_13(vtkPentagonalPrism_SWIG_0(swigCPtr));
      return new vtkPentagonalPrism(cPtr, false);
    }

    public static new vtkPentagonalPrism SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkPentagonalPrism_SafeDownCast_14(vtkObject.getCPtr(o));
      // Null is returned when the object is not a pentagonal prism.
      return (cPtr == IntPtr.Zero) ? null : new vtkPentagonalPrism(cPtr, false);
    }

    public unsafe vtkPentagonalPrism() : base(false) {
      var SWIG_maybeTakeOwnershipFlag_0 = false;
      try {
        var tempptr_0 = vtkPentagonalPrism_SWIG_1();
        var SWIG_setCPtr_0 = new IntPtr(tempptr_0);
        SetNativePointer(SWIG_setCPtr_0);
        // The ownership flag is set only once SetNativePointer succeeds, so a throw before that
        // point disposes the wrapper in the finally block.
        SWIG_maybeTakeOwnershipFlag_0 = true;
      }
      finally {
        if (!SWIG_maybeTakeOwnershipFlag_0) {
          Dispose(true);
        }
      }
    }

    public vtkPentagonalPrism(bool donothing) : base(donothing) {
    }

    public vtkPentagonalPrism(IntPtr native, bool bConst) : base(native, bConst) {
    }

    void SWIG_csharp_setup_cpp_callbacks() {
    }

    /// <summary>
    /// The same flag is forwarded to the base Dispose. The empty try block leaves nothing to
    /// release at this level.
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
