/*
 * Wraps a native connectivity filter object so managed code can drive it through Module1 entry
 * points. Every instance method first re-casts the stored pointer m_instance to the native filter
 * type and throws ApplicationException if that yields zero, then forwards its arguments unchanged.
 * The mode setters, the seed and specified-region list edits and GetNumberOfExtractedRegions all
 * act on that one native object, so their effects meet there and not in managed fields. Native
 * strings are copied into managed strings, and returned native objects get new managed wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Members used here but not declared, such as m_instance, SetNativePointer and GetNativePointer,
  /// come from the vtkPolyDataAlgorithm base chain.
  /// </summary>
  public class vtkPolyDataConnectivityFilter : vtkPolyDataAlgorithm
  {
    /// <summary>
    /// The type check comes before the name lookup, so a wrapper whose native object is not this
    /// filter type throws instead of answering. The name is read through the base-object entry
    /// point, and Marshal.PtrToStringAnsi copies its bytes up to the first zero into a new managed
    /// string.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkPolyDataConnectivityFilter * cppResult = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      // A zero here means the native cast failed, and every method in this class stops at this
      // point before making its forwarded call.
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte * cppResult3 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult3);
      return Marshal.PtrToStringAnsi(cppResult2);
    }
    /// <summary>
    /// Wraps the native pointer that comes back in a new managed filter, with bConst false as at
    /// the other wrapping sites in this class.
    /// </summary>
    public unsafe vtkPolyDataConnectivityFilter NewInstance() {
      global::vtkPolyDataConnectivityFilter * cppResult = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkPolyDataConnectivityFilter * cppResult2 = Module1.vtkPolyDataConnectivityFilterNewInstance(cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkPolyDataConnectivityFilter ret = new vtkPolyDataConnectivityFilter(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// Casts in two native steps: first to the general object type, throwing on zero, then to this
    /// filter type, whose result goes into a new wrapper. A null o throws NullReferenceException at
    /// GetNativePointer before any native call.
    /// </summary>
    public static unsafe vtkPolyDataConnectivityFilter SafeDownCast(vtkObject o) {
      global::vtkObject * cppResult = Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) o.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkPolyDataConnectivityFilter * cppResult2 = Module1.vtkPolyDataConnectivityFilterSafeDownCast((global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkPolyDataConnectivityFilter ret = new vtkPolyDataConnectivityFilter(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// Each SetExtractionModeTo method forwards one mode change to the native filter, which holds
    /// the chosen mode; GetExtractionModeAsString reads it back as text.
    /// </summary>
    public unsafe void SetExtractionModeToPointSeededRegions() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterSetExtractionModeToPointSeededRegions(instancePointer);
    }
    public unsafe void SetExtractionModeToCellSeededRegions() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterSetExtractionModeToCellSeededRegions(instancePointer);
    }
    public unsafe void SetExtractionModeToLargestRegion() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterSetExtractionModeToLargestRegion(instancePointer);
    }
    public unsafe void SetExtractionModeToSpecifiedRegions() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterSetExtractionModeToSpecifiedRegions(instancePointer);
    }
    public unsafe void SetExtractionModeToClosestPointRegion() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterSetExtractionModeToClosestPointRegion(instancePointer);
    }
    public unsafe void SetExtractionModeToAllRegions() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterSetExtractionModeToAllRegions(instancePointer);
    }
    /// <summary>
    /// Marshal.PtrToStringAnsi returns null if the native pointer is zero, so callers can receive
    /// null here.
    /// </summary>
    public unsafe string GetExtractionModeAsString() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte * cppResult = Module1.vtkPolyDataConnectivityFilterGetExtractionModeAsString(instancePointer);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult);
      return Marshal.PtrToStringAnsi(cppResult2);
    }
    /// <summary>
    /// InitializeSeedList, AddSeed and DeleteSeed edit one native seed list in place. Ids pass
    /// through with no range or duplicate check on the managed side.
    /// </summary>
    public unsafe void InitializeSeedList() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterInitializeSeedList(instancePointer);
    }
    public unsafe void AddSeed(int id) {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterAddSeed(instancePointer, id);
    }
    public unsafe void DeleteSeed(int id) {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterDeleteSeed(instancePointer, id);
    }
    /// <summary>
    /// The specified-region list is kept apart from the seed list and is edited the same way, with
    /// ids forwarded as given.
    /// </summary>
    public unsafe void InitializeSpecifiedRegionList() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterInitializeSpecifiedRegionList(instancePointer);
    }
    public unsafe void AddSpecifiedRegion(int id) {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterAddSpecifiedRegion(instancePointer, id);
    }
    public unsafe void DeleteSpecifiedRegion(int id) {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataConnectivityFilterDeleteSpecifiedRegion(instancePointer, id);
    }
    /// <summary>
    /// The managed side keeps no copy of this count, so each call asks the native filter again.
    /// </summary>
    public unsafe int GetNumberOfExtractedRegions() {
      global::vtkPolyDataConnectivityFilter * instancePointer = Module1.vtkPolyDataConnectivityFilterSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      int ret = Module1.vtkPolyDataConnectivityFilterGetNumberOfExtractedRegions(instancePointer);
      return ret;
    }
    /// <summary>
    /// If creating the native object or storing it with SetNativePointer throws, constructing is
    /// still true. The finally block then calls base.Dispose(true), so the half-built wrapper is
    /// cleaned up before the exception leaves. On success the flag is cleared and nothing is
    /// disposed.
    /// </summary>
    public unsafe vtkPolyDataConnectivityFilter() : base(false) {
      bool constructing = true;
      try {
        IntPtr ptr = new System.IntPtr(
          Module1.vtkPolyDataConnectivityFilterNew());
        SetNativePointer(ptr);
        constructing = false;
      }
      finally {
        if (constructing) {
          // Calls the base Dispose directly, so this class's override and its deleteThis step are
          // skipped.
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Creates no native object here. MarshalAs U1 marks the bool as one byte for interop.
    /// </summary>
    public vtkPolyDataConnectivityFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    /// <summary>
    /// Wraps an existing pointer with no cast or zero check of its own; later method calls make
    /// that check when they re-cast m_instance.
    /// </summary>
    public vtkPolyDataConnectivityFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    /// <summary>
    /// The body is empty, so the disposing path currently reaches only base.Dispose.
    /// </summary>
    private void deleteThis() {
    }
    /// <summary>
    /// When disposing is true, deleteThis runs inside try so that base.Dispose in finally runs even
    /// if it throws. When it is false, only base.Dispose runs.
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
