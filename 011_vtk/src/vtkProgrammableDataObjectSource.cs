/*
 * Wraps a native data-object source for managed callers, offering class-name lookup, NewInstance
 * and SafeDownCast beyond what vtkDataObjectAlgorithm supplies. Every instance method re-casts
 * m_instance to the native source type through Module1 and throws ApplicationException if that
 * yields zero. Construction either creates a fresh native object or wraps a given pointer, and
 * disposal goes through the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkProgrammableDataObjectSource : vtkDataObjectAlgorithm
  {
    /// <summary>
    /// The name is read only after the source type check, and PtrToStringAnsi copies it into a new
    /// managed string.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkProgrammableDataObjectSource * cppResult = Module1.vtkProgrammableDataObjectSourceSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte * cppResult3 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult3);
      return Marshal.PtrToStringAnsi(cppResult2);
    }
    /// <summary>
    /// The native object returned here gets its own wrapper with bConst false.
    /// </summary>
    public unsafe vtkProgrammableDataObjectSource NewInstance() {
      global::vtkProgrammableDataObjectSource * cppResult = Module1.vtkProgrammableDataObjectSourceSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProgrammableDataObjectSource * cppResult2 = Module1.vtkProgrammableDataObjectSourceNewInstance(cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkProgrammableDataObjectSource ret = new vtkProgrammableDataObjectSource(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// A null o throws at GetNativePointer; a zero general cast throws ApplicationException before
    /// the source-type cast is tried.
    /// </summary>
    public static unsafe vtkProgrammableDataObjectSource SafeDownCast(vtkObject o) {
      global::vtkObject * cppResult = Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) o.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProgrammableDataObjectSource * cppResult2 = Module1.vtkProgrammableDataObjectSourceSafeDownCast(
        (global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkProgrammableDataObjectSource ret = new vtkProgrammableDataObjectSource(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// The constructing flag stays true if creating or storing the native pointer throws, so the
    /// finally block calls base.Dispose(true).
    /// </summary>
    public unsafe vtkProgrammableDataObjectSource() : base(false) {
      bool constructing = true;
      try {
        IntPtr ptr = new System.IntPtr(
          Module1.vtkProgrammableDataObjectSourceNew());
        SetNativePointer(ptr);
        constructing = false;
      }
      finally {
        if (constructing) {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Passes donothing on to the base constructor and makes no native object here.
    /// </summary>
    public vtkProgrammableDataObjectSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkProgrammableDataObjectSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    private void deleteThis() {
    }
    /// <summary>
    /// With disposing true, deleteThis runs first and base.Dispose follows in finally. With false,
    /// base.Dispose is called directly.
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
