/*
 * Wraps a native multiblock algorithm that has a selection input connection. Every instance member
 * recasts m_instance with the native SafeDownCast and throws ApplicationException on null. The
 * only behaviour beyond the shared wrapper pattern is SetSelectionConnection, which converts a
 * managed vtkAlgorithmOutput to its native pointer and passes it to the native setter.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkExtractArraysOverTime : vtkMultiBlockDataSetAlgorithm
  {
    /// <summary>
    /// Returns the native object's class name as a managed copy of its ANSI C string.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkExtractArraysOverTime* ptr =
        global::vtkExtractArraysOverTime.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    unsafe public new vtkExtractArraysOverTime NewInstance() {
      global::vtkExtractArraysOverTime* ptr =
        global::vtkExtractArraysOverTime.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractArraysOverTime* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractArraysOverTime(_tempIntPtr, false);
    }

    /// <summary>
    /// Casts the argument's native pointer to vtkObject and throws if that fails. It then casts the
    /// pointer to this class and wraps it, without calling New, in a new managed object over the
    /// same address.
    /// </summary>
    unsafe public new static vtkExtractArraysOverTime SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractArraysOverTime* _temp = global::vtkExtractArraysOverTime.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractArraysOverTime(_tempIntPtr, false);
    }

    /// <summary>
    /// The argument is converted and checked before this object's own pointer, so a wrapper that is
    /// not a vtkAlgorithmOutput throws before the instance is examined. Both checks raise the same
    /// message. Only the raw native pointer is passed on, and algOutput is not stored on the
    /// managed side.
    /// </summary>
    unsafe public void SetSelectionConnection(vtkAlgorithmOutput algOutput) {
      global::vtkAlgorithmOutput* o = global::vtkAlgorithmOutput.SafeDownCast((global::vtkObjectBase*)algOutput.GetNativePointer().ToPointer());
      if (o == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractArraysOverTime* ptr =
        global::vtkExtractArraysOverTime.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> SetSelectionConnection(o) ;
    }

    /// <summary>
    /// When New or SetNativePointer throws, success remains false and the finally block disposes
    /// the partly built wrapper. The exception is not swallowed.
    /// </summary>
    unsafe public vtkExtractArraysOverTime() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkExtractArraysOverTime.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    public vtkExtractArraysOverTime(bool  donothing) : base(donothing) {
    }

    /// <summary>
    /// Adopts an existing native pointer without calling New, which is how NewInstance and
    /// SafeDownCast build their results.
    /// </summary>
    public vtkExtractArraysOverTime(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    void Shutdown() {
    }

    /// <summary>
    /// base.Dispose(true) sits in a finally after an empty try, so it always runs for disposing
    /// calls. Non-disposing calls go straight to base.Dispose(false).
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
