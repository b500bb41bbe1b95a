/*
 * Wraps a native elevation-filter object whose address is held in the inherited m_instance field.
 * Each instance method recasts that address with the native SafeDownCast, throws
 * ApplicationException when the cast yields null, and then forwards the call. The constructors
 * either create the native object through New or adopt a pointer passed in as an IntPtr. Dispose
 * leaves all cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkElevationFilter : vtkDataSetAlgorithm
  {
    /// <summary>
    /// Reads the name that the native object reports for itself, so a native subclass behind this
    /// wrapper reports its own name. Marshal.PtrToStringAnsi copies the C string into a new managed
    /// string.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkElevationFilter* ptr =
        global::vtkElevationFilter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    /// <summary>
    /// Asks the native object for a fresh object of the same native type and wraps the returned
    /// pointer as a separate managed instance, with bConst set to false.
    /// </summary>
    unsafe public new vtkElevationFilter NewInstance() {
      global::vtkElevationFilter* ptr =
        global::vtkElevationFilter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkElevationFilter* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkElevationFilter(_tempIntPtr, false);
    }

    unsafe public new static vtkElevationFilter SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkElevationFilter* _temp = global::vtkElevationFilter.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkElevationFilter(_tempIntPtr, false);
    }

    /// <summary>
    /// If New or SetNativePointer throws, success stays false, so the finally block disposes the
    /// half-built wrapper before the exception propagates.
    /// </summary>
    unsafe public vtkElevationFilter() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkElevationFilter.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    public vtkElevationFilter(bool  donothing) : base(donothing) {
    }

    public vtkElevationFilter(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    void Shutdown() {
    }

    protected override void Dispose(bool  disposing) {
      if (disposing)
      {
        try {
        } finally {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(false);
      }
    }


#endregion
  }
}
