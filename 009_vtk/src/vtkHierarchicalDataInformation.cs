/*
 * Wraps a native hierarchical-data information object. Every method forwards the wrapped pointer
 * m_instance, plus its arguments, to a matching Module1 entry point and returns that result.
 * Counts are set and read by unsigned level index, and GetInformation and HasInformation address
 * one entry by level and id. Objects that come back from native calls, as in NewInstance or
 * GetInformation, are wrapped in new managed instances, with false as the second constructor
 * argument.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkHierarchicalDataInformation : vtkObject {
  public new string GetClassName() {
    return Module1.vtkHierarchicalDataInformation_GetClassName_24(m_instance);
  }
  public new vtkHierarchicalDataInformation NewInstance() {
    return new vtkHierarchicalDataInformation(Module1.vtkHierarchicalDataInformation_NewInstance_24(m_instance), false);
  }
  static public vtkHierarchicalDataInformation SafeDownCast(vtkObject o) {
    // A null argument is sent as an empty HandleRef. The result is always a new wrapper, so the
    // returned reference is never null, whatever the native call returns.
    return new vtkHierarchicalDataInformation(Module1.vtkHierarchicalDataInformation_SafeDownCast_24(o==null ? default(HandleRef) : new HandleRef(o, o.GetNativePointer())), false);
  }
  public uint GetNumberOfLevels() {
    return Module1.vtkHierarchicalDataInformation_GetNumberOfLevels_26(m_instance);
  }
  public void SetNumberOfLevels(uint numLevels) {
    Module1.vtkHierarchicalDataInformation_SetNumberOfLevels_26(m_instance, numLevels);
  }
  public uint GetNumberOfDataSets(uint level) {
    return Module1.vtkHierarchicalDataInformation_GetNumberOfDataSets_27(m_instance, level);
  }
  public void SetNumberOfDataSets(uint level, uint numDataSets) {
    Module1.vtkHierarchicalDataInformation_SetNumberOfDataSets_28(m_instance, level, numDataSets);
  }
  public vtkInformation GetInformation(uint level, uint id) {
    return new vtkInformation(Module1.vtkHierarchicalDataInformation_GetInformation_29(m_instance, level, id), false);
  }
  public int HasInformation(uint level, uint id) {
    return Module1.vtkHierarchicalDataInformation_HasInformation_29(m_instance, level, id);
  }
  public void DeepCopy(vtkHierarchicalDataInformation from) {
    // HandleRef keeps the source wrapper reachable until the native copy call returns.
    Module1.vtkHierarchicalDataInformation_DeepCopy_31(m_instance, from==null ? default(HandleRef) : new HandleRef(from, from.GetNativePointer()));
  }
  public void Clear() {
    Module1.vtkHierarchicalDataInformation_Clear_32(m_instance);
  }
  public vtkHierarchicalDataInformation() : base(false) {
    // If the native allocation or SetNativePointer throws, success stays false. The finally block
    // then disposes the half-built object before the exception leaves the constructor.
    bool success = false;
    try
      {
      IntPtr tmp17 = Module1.vtkHierarchicalDataInformation_New_24();
      SetNativePointer(tmp17);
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
  public vtkHierarchicalDataInformation(bool donothing) : base(donothing) {}
  public vtkHierarchicalDataInformation(IntPtr native, bool bConst) : base(native, bConst) {}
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
