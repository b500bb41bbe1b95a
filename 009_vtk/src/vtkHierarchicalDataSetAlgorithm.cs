/*
 * Wraps a native algorithm whose outputs are hierarchical data sets. Input goes in through
 * SetInput, either at an explicit index or through the one-argument overload. Results come back
 * from GetOutput, which wraps each returned pointer in a new vtkHierarchicalDataSet.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkHierarchicalDataSetAlgorithm : vtkAlgorithm {
  public new string GetClassName() {
    return Module1.vtkHierarchicalDataSetAlgorithm_GetClassName_39(m_instance);
  }
  public new vtkHierarchicalDataSetAlgorithm NewInstance() {
    return new vtkHierarchicalDataSetAlgorithm(Module1.vtkHierarchicalDataSetAlgorithm_NewInstance_39(m_instance), false);
  }
  /// <summary>
  /// The indexed and parameterless overloads both call the same-named Module1 entry point. They
  /// differ only in whether the index arg0 is passed.
  /// </summary>
  public vtkHierarchicalDataSet GetOutput(int arg0) {
    return new vtkHierarchicalDataSet(Module1.vtkHierarchicalDataSetAlgorithm_GetOutput_41(m_instance, arg0), false);
  }
  public vtkHierarchicalDataSet GetOutput() {
    return new vtkHierarchicalDataSet(Module1.vtkHierarchicalDataSetAlgorithm_GetOutput_41(m_instance), false);
  }
  public void SetInput(int arg0, vtkDataObject arg1) {
    Module1.vtkHierarchicalDataSetAlgorithm_SetInput_42(m_instance, arg0, arg1==null ? default(HandleRef) : new HandleRef(arg1, arg1.GetNativePointer()));
  }
  /// <summary>
  /// A null argument is sent as an empty HandleRef, so the managed side does not throw on null.
  /// </summary>
  public void SetInput(vtkDataObject arg0) {
    Module1.vtkHierarchicalDataSetAlgorithm_SetInput_42(m_instance, arg0==null ? default(HandleRef) : new HandleRef(arg0, arg0.GetNativePointer()));
  }
  public vtkHierarchicalDataSetAlgorithm() : base(false) {
    // If creating or storing the native pointer throws, the object is disposed before the
    // exception leaves the constructor.
    bool success = false;
    try
      {
      IntPtr tmp26 = Module1.vtkHierarchicalDataSetAlgorithm_New_39();
      SetNativePointer(tmp26);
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
  public vtkHierarchicalDataSetAlgorithm(bool donothing) : base(donothing) {}
  public vtkHierarchicalDataSetAlgorithm(IntPtr native, bool bConst) : base(native, bConst) {}
    void CheckForCollected() {}
  protected override void Dispose(bool disposing) {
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
