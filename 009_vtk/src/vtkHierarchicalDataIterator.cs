/*
 * Wraps a native iterator over a hierarchical data set and extends the composite-data iterator
 * wrapper. SetDataSet passes the native side the data set to walk. A null data set is sent as an
 * empty HandleRef.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkHierarchicalDataIterator : vtkCompositeDataIterator {
  /// <summary>
  /// This hides the base method rather than overriding it. A call made through a
  /// vtkCompositeDataIterator reference therefore reaches the base version.
  /// </summary>
  public new string GetClassName() {
    return Module1.vtkHierarchicalDataIterator_GetClassName_35(m_instance);
  }
  public new vtkHierarchicalDataIterator NewInstance() {
    return new vtkHierarchicalDataIterator(Module1.vtkHierarchicalDataIterator_NewInstance_35(m_instance), false);
  }
  static public vtkHierarchicalDataIterator SafeDownCast(vtkObject o) {
    return new vtkHierarchicalDataIterator(Module1.vtkHierarchicalDataIterator_SafeDownCast_35(o==null ? default(HandleRef) : new HandleRef(o, o.GetNativePointer())), false);
  }
  public void SetDataSet(vtkHierarchicalDataSet dataset) {
    Module1.vtkHierarchicalDataIterator_SetDataSet_37(m_instance, dataset==null ? default(HandleRef) : new HandleRef(dataset, dataset.GetNativePointer()));
  }
  public vtkHierarchicalDataIterator() : base(false) {
    bool success = false;
    try
      {
      IntPtr tmp23 = Module1.vtkHierarchicalDataIterator_New_35();
      SetNativePointer(tmp23);
      success = true;
      }
    finally
      {
      if (!success)
        {
        Dispose(true);
        }
      }
  }
  public vtkHierarchicalDataIterator(bool donothing) : base(donothing) {}
  public vtkHierarchicalDataIterator(IntPtr native, bool bConst) : base(native, bConst) {}
    void CheckForCollected() {}
  protected override void Dispose(bool disposing) {
    // Base cleanup sits in finally, so it still runs if work placed in the try block throws.
    if(disposing)
      {
      try
        {
        }
      finally
        {
        base.Dispose(true);
        }
      }
    else
      {
      base.Dispose(false);
      }
  }
}
}
