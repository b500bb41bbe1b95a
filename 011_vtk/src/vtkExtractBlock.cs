/*
 * Wraps a native multiblock algorithm that keeps a set of unsigned block indices. The calls
 * AddIndex, RemoveIndex and RemoveAllIndices each recast m_instance with the native SafeDownCast,
 * throw ApplicationException on null, and forward their arguments unchanged. Any validation or
 * duplicate handling for the indices therefore happens in native code. Construction and disposal
 * follow the same pattern as the other wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkExtractBlock : vtkMultiBlockDataSetAlgorithm
  {
    /// <summary>
    /// Reads the native object's self-reported class name and copies it into a managed string with
    /// Marshal.PtrToStringAnsi.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkExtractBlock* ptr =
        global::vtkExtractBlock.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    unsafe public new vtkExtractBlock NewInstance() {
      global::vtkExtractBlock* ptr =
        global::vtkExtractBlock.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractBlock* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractBlock(_tempIntPtr, false);
    }

    /// <summary>
    /// Only after the argument's pointer passes the generic vtkObject cast is it cast to this class
    /// and wrapped in a new managed object over the same address.
    /// </summary>
    unsafe public new static vtkExtractBlock SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractBlock* _temp = global::vtkExtractBlock.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractBlock(_tempIntPtr, false);
    }

    /// <summary>
    /// The index is passed through unchanged. No range or duplicate check happens on the managed
    /// side, so adding 3 twice reaches the native AddIndex twice.
    /// </summary>
    unsafe public void AddIndex(uint index) {
      global::vtkExtractBlock* ptr =
        global::vtkExtractBlock.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> AddIndex(index) ;
    }

    /// <summary>
    /// The index is forwarded as given. The managed side does no check that it was added before.
    /// </summary>
    unsafe public void RemoveIndex(uint index) {
      global::vtkExtractBlock* ptr =
        global::vtkExtractBlock.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> RemoveIndex(index) ;
    }

    /// <summary>
    /// Takes no arguments and forwards directly after the cast check. It is the bulk counterpart of
    /// RemoveIndex.
    /// </summary>
    unsafe public void RemoveAllIndices() {
      global::vtkExtractBlock* ptr =
        global::vtkExtractBlock.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> RemoveAllIndices() ;
    }

    /// <summary>
    /// If New or SetNativePointer throws, the finally block sees success still false and disposes
    /// the wrapper before the exception propagates.
    /// </summary>
    unsafe public vtkExtractBlock() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkExtractBlock.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Forwards the flag to the base constructor and never calls New, so no native object is
    /// created here.
    /// </summary>
    public vtkExtractBlock(bool  donothing) : base(donothing) {
    }

    public vtkExtractBlock(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    void Shutdown() {
    }

    /// <summary>
    /// The empty try exists only so that base.Dispose(true) runs in finally. With disposing false,
    /// base.Dispose(false) is called directly.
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
