/*
 * Wraps a native information key that holds a vector of ints. Append adds values one at a time,
 * and Length returns the native count for a given vtkInformation. Has returns the native int
 * result, and a null info is sent as an empty HandleRef.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkInformationIntegerVectorKey : vtkInformationKey {
  public new string GetClassName() {
    return Module1.vtkInformationIntegerVectorKey_GetClassName_19(m_instance);
  }
  public new vtkInformationIntegerVectorKey NewInstance() {
    return new vtkInformationIntegerVectorKey(Module1.vtkInformationIntegerVectorKey_NewInstance_19(m_instance), false);
  }
  /// <summary>
  /// Each call sends one value, so appending three values takes three separate native calls.
  /// </summary>
  public void Append(vtkInformation info, int value) {
    Module1.vtkInformationIntegerVectorKey_Append_21(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()), value);
  }
  public int Length(vtkInformation info) {
    return Module1.vtkInformationIntegerVectorKey_Length_21(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()));
  }
  public int Has(vtkInformation info) {
    return Module1.vtkInformationIntegerVectorKey_Has_21(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()));
  }
  public vtkInformationIntegerVectorKey() : base(false) {
    bool success = false;
    try
      {
      // SetNativePointer stores the native constructor's pointer. If that call or the store
      // throws, success stays false and the object is disposed before the exception propagates.
      IntPtr tmp14 = Module1.vtkInformationIntegerVectorKey_InformationIntegerVectorKey_0();
      SetNativePointer(tmp14);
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
  public vtkInformationIntegerVectorKey(bool donothing) : base(donothing) {}
  public vtkInformationIntegerVectorKey(IntPtr native, bool bConst) : base(native, bConst) {}
    void CheckForCollected() {}
  protected override void Dispose(bool disposing) {
    // base.Dispose(true) runs in finally, so base cleanup happens even if CheckForCollected
    // throws.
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
