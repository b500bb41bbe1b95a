/*
 * Wraps a native hierarchical-box algorithm that keeps a list of datasets addressed by a level and
 * an index. AddDataSet and ClearDataSetList each recast m_instance with the native SafeDownCast,
 * throw ApplicationException on null, and forward their arguments. The list itself lives only in
 * the native object, and nothing is mirrored in the managed wrapper. Construction and disposal
 * follow the shared wrapper pattern.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkExtractDataSets : vtkHierarchicalBoxDataSetAlgorithm
  {
    /// <summary>
    /// Copies the native object's self-reported class name into a managed string with
    /// Marshal.PtrToStringAnsi.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkExtractDataSets* ptr =
        global::vtkExtractDataSets.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    /// <summary>
    /// Builds a second, independent wrapper around a new native object of the same type, obtained
    /// from the native NewInstance.
    /// </summary>
    unsafe public new vtkExtractDataSets NewInstance() {
      global::vtkExtractDataSets* ptr =
        global::vtkExtractDataSets.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractDataSets* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractDataSets(_tempIntPtr, false);
    }

    /// <summary>
    /// Throws if the argument's pointer is not a vtkObject. Otherwise it casts the pointer to this
    /// class and wraps it in a new managed object at the same address.
    /// </summary>
    unsafe public new static vtkExtractDataSets SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkExtractDataSets* _temp = global::vtkExtractDataSets.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkExtractDataSets(_tempIntPtr, false);
    }

    /// <summary>
    /// Both values are unsigned, so negative numbers cannot be passed from C#. Beyond that, level
    /// and idx go to the native AddDataSet with no range check here. For example, (2, 7) is
    /// forwarded as-is.
    /// </summary>
    unsafe public void AddDataSet(uint level, uint idx) {
      global::vtkExtractDataSets* ptr =
        global::vtkExtractDataSets.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> AddDataSet(level, idx) ;
    }

    /// <summary>
    /// Forwards with no arguments. It empties whatever the native list holds, including entries
    /// added through AddDataSet.
    /// </summary>
    unsafe public void ClearDataSetList() {
      global::vtkExtractDataSets* ptr =
        global::vtkExtractDataSets.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> ClearDataSetList() ;
    }

    /// <summary>
    /// If New or SetNativePointer throws, success is still false and the finally block disposes the
    /// wrapper while the exception propagates.
    /// </summary>
    unsafe public vtkExtractDataSets() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkExtractDataSets.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    public vtkExtractDataSets(bool  donothing) : base(donothing) {
    }

    public vtkExtractDataSets(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    void Shutdown() {
    }

    /// <summary>
    /// An empty try makes base.Dispose(true) the finally action for disposing calls. For other
    /// calls, base.Dispose(false) is called directly.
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
