/*
 * Wraps a native selection probe that derives from vtkExtractSelectionBase and exposes only
 * class-name lookup, NewInstance and SafeDownCast of its own. Every instance method re-casts
 * m_instance through Module1 and throws ApplicationException if the cast returns zero. The
 * constructors either create the native object or wrap an existing pointer, and Dispose hands
 * cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkProbeSelectedLocations : vtkExtractSelectionBase
  {
    /// <summary>
    /// The type check makes a wrapper around some other native type throw here instead of reporting
    /// that type's name.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkProbeSelectedLocations * cppResult = Module1.vtkProbeSelectedLocationsSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte * cppResult3 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult3);
      return Marshal.PtrToStringAnsi(cppResult2);
    }
    /// <summary>
    /// Wraps the newly returned native object in its own managed wrapper with bConst false.
    /// </summary>
    public unsafe vtkProbeSelectedLocations NewInstance() {
      global::vtkProbeSelectedLocations * cppResult = Module1.vtkProbeSelectedLocationsSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProbeSelectedLocations * cppResult2 = Module1.vtkProbeSelectedLocationsNewInstance(cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkProbeSelectedLocations ret = new vtkProbeSelectedLocations(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// A zero from the general object cast throws. The probe-specific cast result is then wrapped
    /// as returned.
    /// </summary>
    public static unsafe vtkProbeSelectedLocations SafeDownCast(vtkObject o) {
      global::vtkObject * cppResult = Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) o.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkProbeSelectedLocations * cppResult2 = Module1.vtkProbeSelectedLocationsSafeDownCast(
        (global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkProbeSelectedLocations ret = new vtkProbeSelectedLocations(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// If native creation fails partway, constructing stays true and the finally block calls
    /// base.Dispose(true).
    /// </summary>
    public unsafe vtkProbeSelectedLocations() : base(false) {
      bool constructing = true;
      try {
        IntPtr ptr = new System.IntPtr(
          Module1.vtkProbeSelectedLocationsNew());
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
    /// Leaves creation to whatever the base constructor does with donothing; no native object is
    /// made here.
    /// </summary>
    public vtkProbeSelectedLocations([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    public vtkProbeSelectedLocations(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    private void deleteThis() {
    }
    /// <summary>
    /// Runs the empty deleteThis hook before base.Dispose for the disposing path; finalizer-style
    /// calls with false go straight to the base.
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
