/*
 * Wraps a native information key that carries an unsigned value, exposed in C# as uint. Set writes
 * arg1 under this key in info, Get reads it back as uint, and Has returns the native int result. A
 * null info is sent as an empty HandleRef.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkInformationUnsignedLongKey : vtkInformationKey {
  public new string GetClassName() {
    return Module1.vtkInformationUnsignedLongKey_GetClassName_47(m_instance);
  }
  public new vtkInformationUnsignedLongKey NewInstance() {
    return new vtkInformationUnsignedLongKey(Module1.vtkInformationUnsignedLongKey_NewInstance_47(m_instance), false);
  }
  public void Set(vtkInformation info, uint arg1) {
    Module1.vtkInformationUnsignedLongKey_Set_49(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()), arg1);
  }
  public uint Get(vtkInformation info) {
    return Module1.vtkInformationUnsignedLongKey_Get_49(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()));
  }
  public int Has(vtkInformation info) {
    return Module1.vtkInformationUnsignedLongKey_Has_49(m_instance, info==null ? default(HandleRef) : new HandleRef(info, info.GetNativePointer()));
  }
  public vtkInformationUnsignedLongKey() : base(false) {
    bool success = false;
    try
      {
      // The pointer comes from Module1.vtkInformationKey_New and is stored through
      // SetNativePointer. If either call throws, success stays false and the finally block
      // disposes this object.
      IntPtr tmp32 = Module1.vtkInformationKey_New();
      SetNativePointer(tmp32);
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
  public vtkInformationUnsignedLongKey(bool donothing) : base(donothing) {}
  public vtkInformationUnsignedLongKey(IntPtr native, bool bConst) : base(native, bConst) {}
    void CheckForCollected() {}
  protected override void Dispose(bool disposing) {
    // base.Dispose(true) sits in finally, so it runs even when CheckForCollected throws.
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
