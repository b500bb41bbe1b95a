/*
 * Wraps a native normals filter for managed callers, adding no settings of its own beyond
 * class-name lookup, NewInstance and a static SafeDownCast. Each instance method re-casts
 * m_instance to the native type through Module1 and throws ApplicationException on a zero result
 * before forwarding. Construction creates the native object, and Dispose hands cleanup to the base
 * class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkPolyDataNormals : vtkPolyDataAlgorithm
  {
    /// <summary>
    /// Returns a managed copy of the native class name, taken only after the type check passes.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkPolyDataNormals * cppResult = Module1.vtkPolyDataNormalsSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte * cppResult3 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult3);
      return Marshal.PtrToStringAnsi(cppResult2);
    }
    /// <summary>
    /// Each call produces a new managed wrapper around the pointer that the native NewInstance
    /// returns.
    /// </summary>
    public unsafe vtkPolyDataNormals NewInstance() {
      global::vtkPolyDataNormals * cppResult = Module1.vtkPolyDataNormalsSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkPolyDataNormals * cppResult2 = Module1.vtkPolyDataNormalsNewInstance(cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkPolyDataNormals ret = new vtkPolyDataNormals(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// Only a zero from the first, general cast throws here; the second cast's pointer goes
    /// straight into a new wrapper with bConst false.
    /// </summary>
    public static unsafe vtkPolyDataNormals SafeDownCast(vtkObject o) {
      global::vtkObject * cppResult = Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) o.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkPolyDataNormals * cppResult2 = Module1.vtkPolyDataNormalsSafeDownCast(
        (global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkPolyDataNormals ret = new vtkPolyDataNormals(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// If native creation or SetNativePointer throws, constructing is still true and
    /// base.Dispose(true) runs before the exception propagates.
    /// </summary>
    public unsafe vtkPolyDataNormals() : base(false) {
      bool constructing = true;
      try {
        IntPtr ptr = new System.IntPtr(
          Module1.vtkPolyDataNormalsNew());
        SetNativePointer(ptr);
        constructing = false;
      }
      finally {
        if (constructing) {
          base.Dispose(true);
        }
      }
    }
    public vtkPolyDataNormals([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkPolyDataNormals(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    private void deleteThis() {
    }
    /// <summary>
    /// Runs the empty deleteThis hook and then base.Dispose, using finally so the base cleanup
    /// happens even if the hook throws.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
      if (disposing) {
        try {
          deleteThis();
        }
        finally {
          base.Dispose(disposing);
        }
        return;
      }
      base.Dispose(disposing);
    }
  }
}
