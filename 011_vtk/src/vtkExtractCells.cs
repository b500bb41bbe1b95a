/*
 * Wraps a native unstructured-grid algorithm that takes cell ids as a list or as a range. Every
 * instance member recasts m_instance with the native SafeDownCast and throws ApplicationException
 * on null. SetCellList and AddCellList first convert a managed vtkIdList to its native pointer and
 * check that cast, then forward it. AddCellRange forwards two ints untouched. What replacing or
 * appending means for the stored cells is decided by the native methods.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkExtractCells : vtkUnstructuredGridAlgorithm
  {
    /// <summary>
    /// Copies the class name reported by the native object into a managed string.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkExtractCells* ptr =
        global::vtkExtractCells.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    unsafe public new vtkExtractCells NewInstance() {
      global::vtkExtractCells* ptr =
        global::vtkExtractCells.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractCells* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractCells(_tempIntPtr, false);
    }

    /// <summary>
    /// The argument's pointer must pass the vtkObject cast, or ApplicationException is thrown. It
    /// is then cast to this class and wrapped in a new managed object at the same address.
    /// </summary>
    unsafe public new static vtkExtractCells SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractCells* _temp = global::vtkExtractCells.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractCells(_tempIntPtr, false);
    }

    /// <summary>
    /// The argument's cast is checked before this object's own, so passing a wrapper of the wrong
    /// native type throws before the instance is examined. The native setter receives only the raw
    /// pointer, and the managed list is not kept by this wrapper.
    /// </summary>
    unsafe public void SetCellList(vtkIdList l) {
      global::vtkIdList* o = global::vtkIdList.SafeDownCast((global::vtkObjectBase*)l.GetNativePointer().ToPointer());
      if (o == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractCells* ptr =
        global::vtkExtractCells.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> SetCellList(o) ;
    }

    /// <summary>
    /// Performs the same conversion and checks as SetCellList and differs only in calling the
    /// native AddCellList.
    /// </summary>
    unsafe public void AddCellList(vtkIdList l) {
      global::vtkIdList* o = global::vtkIdList.SafeDownCast((global::vtkObjectBase*)l.GetNativePointer().ToPointer());
      if (o == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractCells* ptr =
        global::vtkExtractCells.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> AddCellList(o) ;
    }

    /// <summary>
    /// Both bounds go to native code as given. No ordering or sign check is done here, so a call
    /// such as (10, 5) reaches AddCellRange unchanged.
    /// </summary>
    unsafe public void AddCellRange(int from, int to) {
      global::vtkExtractCells* ptr =
        global::vtkExtractCells.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> AddCellRange(from, to) ;
    }

    /// <summary>
    /// A failure in New or SetNativePointer leaves success false, so the finally block disposes the
    /// wrapper and the exception continues to the caller.
    /// </summary>
    unsafe public vtkExtractCells() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkExtractCells.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Only forwards the flag to the base constructor. No native object is created by this
    /// constructor.
    /// </summary>
    public vtkExtractCells(bool  donothing) : base(donothing) {
    }

    public vtkExtractCells(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    void Shutdown() {
    }

    /// <summary>
    /// For disposing calls, base.Dispose(true) runs from the finally block. Otherwise
    /// base.Dispose(false) is called.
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
