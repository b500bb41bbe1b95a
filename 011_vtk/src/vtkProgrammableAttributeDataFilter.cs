/*
 * Wraps a native attribute filter that also keeps a list of extra data-set inputs, edited through
 * AddInput and RemoveInput and read back through GetInputList. Each call re-casts m_instance to
 * the native filter type through Module1 and throws ApplicationException on zero. Input calls also
 * cast the given data set to the native data-set type and check it first, so a bad argument throws
 * before the filter is touched. The input list lives in the native object, and GetInputList wraps
 * whatever collection pointer it returns.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkProgrammableAttributeDataFilter : vtkDataSetAlgorithm
  {
    /// <summary>
    /// Returns a managed copy of the native class name after the filter type check passes.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkProgrammableAttributeDataFilter * cppResult = Module1.vtkProgrammableAttributeDataFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte * cppResult3 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult3);
      return Marshal.PtrToStringAnsi(cppResult2);
    }
    public unsafe vtkProgrammableAttributeDataFilter NewInstance() {
      global::vtkProgrammableAttributeDataFilter * cppResult = Module1.vtkProgrammableAttributeDataFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProgrammableAttributeDataFilter * cppResult2 = Module1.vtkProgrammableAttributeDataFilterNewInstance(cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkProgrammableAttributeDataFilter ret = new vtkProgrammableAttributeDataFilter(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// Throws only if the general object cast yields zero; the filter-type cast result is wrapped
    /// with bConst false.
    /// </summary>
    public static unsafe vtkProgrammableAttributeDataFilter SafeDownCast(vtkObject o) {
      global::vtkObject * cppResult = Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) o.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProgrammableAttributeDataFilter * cppResult2 = Module1.vtkProgrammableAttributeDataFilterSafeDownCast(
        (global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkProgrammableAttributeDataFilter ret = new vtkProgrammableAttributeDataFilter(cppResult3, false);
      return ret;
    }
    public unsafe void AddInput(vtkDataSet @in) {
      global::vtkDataSet * cppInput;
      cppInput = Module1.vtkDataSetSafeDownCast((global::vtkObjectBase *) @in.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppInput) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProgrammableAttributeDataFilter * instancePointer = Module1.vtkProgrammableAttributeDataFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkProgrammableAttributeDataFilterAddInput(instancePointer, cppInput);
    }
    /// <summary>
    /// Uses the same order of checks as AddInput; the cast data-set pointer is what the native
    /// remove call receives.
    /// </summary>
    public unsafe void RemoveInput(vtkDataSet @in) {
      global::vtkDataSet * cppInput;
      cppInput = Module1.vtkDataSetSafeDownCast((global::vtkObjectBase *) @in.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppInput) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProgrammableAttributeDataFilter * instancePointer = Module1.vtkProgrammableAttributeDataFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkProgrammableAttributeDataFilterRemoveInput(instancePointer, cppInput);
    }
    /// <summary>
    /// Each call wraps the returned collection in a new vtkDataSetCollection with bConst false. The
    /// list lives in the native filter, so changes made by AddInput and RemoveInput are seen there.
    /// </summary>
    public unsafe vtkDataSetCollection GetInputList() {
      global::vtkDataSetCollection * cppResult;
      global::vtkProgrammableAttributeDataFilter * instancePointer = Module1.vtkProgrammableAttributeDataFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      cppResult = Module1.vtkProgrammableAttributeDataFilterGetInputList(instancePointer);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult);
      vtkDataSetCollection ret = new vtkDataSetCollection(cppResult2, false);
      return ret;
    }
    /// <summary>
    /// If native creation or SetNativePointer throws, base.Dispose(true) runs from finally while
    /// constructing is still true.
    /// </summary>
    public unsafe vtkProgrammableAttributeDataFilter() : base(false) {
      bool constructing = true;
      try {
        IntPtr ptr = new System.IntPtr(
          Module1.vtkProgrammableAttributeDataFilterNew());
        SetNativePointer(ptr);
        constructing = false;
      }
      finally {
        if (constructing) {
          base.Dispose(true);
        }
      }
    }
    public vtkProgrammableAttributeDataFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkProgrammableAttributeDataFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    private void deleteThis() {
    }
    /// <summary>
    /// base.Dispose runs on both paths; the disposing path places it in finally after the empty
    /// deleteThis hook.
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
