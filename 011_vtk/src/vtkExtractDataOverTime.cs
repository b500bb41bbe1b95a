/*
 * Wraps a native point-set algorithm and exposes only the members shared by all these wrappers:
 * class-name lookup, NewInstance, a static SafeDownCast, constructors and disposal. Instance
 * members recast m_instance with the native SafeDownCast and throw ApplicationException when it
 * returns null.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkExtractDataOverTime : vtkPointSetAlgorithm
  {
    /// <summary>
    /// Returns a managed copy of the ANSI class name that the native object reports for itself.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkExtractDataOverTime* ptr =
        global::vtkExtractDataOverTime.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    /// <summary>
    /// Wraps the pointer returned by the native NewInstance, a distinct native object of the same
    /// type, with bConst set to false.
    /// </summary>
    unsafe public new vtkExtractDataOverTime NewInstance() {
      global::vtkExtractDataOverTime* ptr =
        global::vtkExtractDataOverTime.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractDataOverTime* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractDataOverTime(_tempIntPtr, false);
    }

    /// <summary>
    /// Casts the argument's native pointer first to vtkObject, throwing on failure, and then to
    /// this class. The result shares the argument's native address.
    /// </summary>
    unsafe public new static vtkExtractDataOverTime SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractDataOverTime* _temp = global::vtkExtractDataOverTime.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractDataOverTime(_tempIntPtr, false);
    }

    /// <summary>
    /// Disposes the wrapper in finally only when success was never set, which happens when New or
    /// SetNativePointer throws.
    /// </summary>
    unsafe public vtkExtractDataOverTime() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkExtractDataOverTime.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    public vtkExtractDataOverTime(bool  donothing) : base(donothing) {
    }

    /// <summary>
    /// Adopts an existing native pointer without calling New.
    /// </summary>
    public vtkExtractDataOverTime(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    void Shutdown() {
    }

    /// <summary>
    /// The finally block guarantees that base.Dispose(true) runs for disposing calls. Non-disposing
    /// calls pass false straight through.
    /// </summary>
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
