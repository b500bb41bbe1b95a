/*
 * Wraps a native information key that carries an int value. Set, Get and Has each send this key's
 * pointer together with the pointer of the vtkInformation passed in, so one key object serves any
 * number of information objects. A null info is sent as an empty HandleRef.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkInformationIdTypeKey : vtkInformationKey {
  public new string GetClassName() {
    return Module1.vtkInformationIdTypeKey_GetClassName_15(m_instance);
  }
  public new vtkInformationIdTypeKey NewInstance() {
    return new vtkInformationIdTypeKey(Module1.vtkInformationIdTypeKey_NewInstance_15(m_instance), false);
  }
  public void Set(vtkInformation info, int arg1) {
    Module1.vtkInformationIdTypeKey_Set_17(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()), arg1);
  }
  public int Get(vtkInformation info) {
    return Module1.vtkInformationIdTypeKey_Get_17(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()));
  }
  public int Has(vtkInformation info) {
    return Module1.vtkInformationIdTypeKey_Has_17(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()));
  }
  public vtkInformationIdTypeKey() : base(false) {
    bool success = false;
    try
      {
      // SetNativePointer stores the pointer returned by the native constructor entry. If an
      // exception occurs before success is set, the finally block disposes this object.
      IntPtr tmp10 = Module1.vtkInformationIdTypeKey_InformationIdTypeKey_0();
      SetNativePointer(tmp10);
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
  public vtkInformationIdTypeKey(bool donothing) : base(donothing) {}
  public vtkInformationIdTypeKey(IntPtr native, bool bConst) : base(native, bConst) {}
    void CheckForCollected() {}
  protected override void Dispose(bool disposing) {
    // When disposing, CheckForCollected runs first. The finally block makes sure
    // base.Dispose(true) still runs if that call throws.
    if(disposing)
      {
      try
        {
        CheckForCollected();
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
