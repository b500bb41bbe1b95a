/*
 * Wraps a native information key whose value is itself a vtkInformation, so information objects
 * can be nested. Set stores arg1 under this key inside info, and Get wraps the stored pointer in a
 * new vtkInformation. Has returns the native int result for info.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkInformationInformationKey : vtkInformationKey {
  public new string GetClassName() {
    return Module1.vtkInformationInformationKey_GetClassName_43(m_instance);
  }
  public new vtkInformationInformationKey NewInstance() {
    return new vtkInformationInformationKey(Module1.vtkInformationInformationKey_NewInstance_43(m_instance), false);
  }
  public void Set(vtkInformation info, vtkInformation arg1) {
    // Either argument may be null, and each one becomes an empty HandleRef independently of the
    // other.
    Module1.vtkInformationInformationKey_Set_45(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()), arg1==null ? default(HandleRef) : new HandleRef(arg1, arg1.GetNativePointer()));
  }
  public vtkInformation Get(vtkInformation info) {
    // Each call creates a new managed wrapper. Two Get calls on the same info therefore return
    // distinct C# objects, even when both wrap the same native pointer.
    return new vtkInformation(Module1.vtkInformationInformationKey_Get_45(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer())), false);
  }
  public int Has(vtkInformation info) {
    return Module1.vtkInformationInformationKey_Has_45(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()));
  }
  public vtkInformationInformationKey() : base(false) {
    bool success = false;
    try
      {
      IntPtr tmp29 = Module1.vtkInformationInformationKey_InformationInformationKey_0();
      SetNativePointer(tmp29);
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
  public vtkInformationInformationKey(bool donothing) : base(donothing) {}
  public vtkInformationInformationKey(IntPtr native, bool bConst) : base(native, bConst) {}
    void CheckForCollected() {}
  protected override void Dispose(bool disposing) {
    // Only the disposing path calls CheckForCollected. Base cleanup follows in finally either way.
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
