/*
 * Wraps a native object so managed code can create it, query its class name, make a sibling
 * instance and cast to it. Every method first casts m_instance to the native class type and throws
 * ApplicationException on a null result before calling into native code. New wrappers around
 * returned pointers are built with bConst false.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public partial class vtkImageWrapPad : vtkImagePadFilter {
  public unsafe  string GetClassName() {
   vtkImageWrapPad* cls = vtkImageWrapPad_SafeDownCast_1b((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   sbyte* result = vtkImageWrapPad_GetClassName_19(cls);
   IntPtr ip_ret = new IntPtr(result);
   return Marshal.PtrToStringAnsi(ip_ret);
  }
  public unsafe  vtkImageWrapPad NewInstance() {
   vtkImageWrapPad* cls = vtkImageWrapPad_SafeDownCast_1b((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageWrapPad* resultant = vtkImageWrapPad_NewInstance_1a(cls);
   IntPtr ip_resultant = new IntPtr(resultant);
   // The new wrapper gets false for bConst, the same value SafeDownCast uses, so both kinds of
   // returned wrapper are built the same way.
   return new vtkImageWrapPad(ip_resultant,false);
  }
  public static new unsafe  vtkImageWrapPad SafeDownCast(vtkObject o) {
   vtkObject* any_obj = vtkObject_SafeDownCast((vtkObjectBase*)(o.GetNativePointer().ToPointer()));
   if(any_obj == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageWrapPad* cls = vtkImageWrapPad_SafeDownCast_1b((vtkObjectBase*)any_obj);
   IntPtr ip_cls = new IntPtr(cls);
   return new vtkImageWrapPad(ip_cls,false);
  }
  public unsafe vtkImageWrapPad() : base(false) {
   bool alloc_failed = false;
   try {
    vtkImageWrapPad* res=(vtkImageWrapPad*)vtkImageWrapPad_New_1d();
    IntPtr ip_res = new IntPtr(res);
    SetNativePointer( ip_res);
    alloc_failed = true;
   } finally {
    if(!alloc_failed) {
     base.Dispose(true);
    }
   }
  }
  public vtkImageWrapPad( [MarshalAs(UnmanagedType.U1)] bool  donothing):base(donothing){}
  public  vtkImageWrapPad(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst){}
  private void vtkImageWrapPad_dummy() {
  }
  protected override  void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
  if(disposing) {
  // Both branches hand off to base.Dispose with the same flag value, so the base class alone
  // decides how disposal proceeds.
  try {
  } finally {
   base.Dispose(true);
  }
  } else {
   base.Dispose(false);
  }
 }
}
}
