/*
 * Puts a managed class over a native object and forwards each call to it. Each instance method
 * converts m_instance to the native class type and refuses to go on, throwing
 * ApplicationException, when the conversion yields null. The parameterless constructor creates the
 * native object and stores its pointer through SetNativePointer. The pointer-taking constructor
 * wraps a pointer that already exists, which is how NewInstance and SafeDownCast return their
 * results.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public partial class vtkImplicitFunctionToImageStencil : vtkImageStencilSource {
  public unsafe  string GetClassName() {
   // The cast is repeated on every call rather than kept in a field, so each method checks the
   // current m_instance on its own.
   vtkImplicitFunctionToImageStencil* cls = vtkImplicitFunctionToImageStencil_SafeDownCast_2a((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   sbyte* result = vtkImplicitFunctionToImageStencil_GetClassName_28(cls);
   IntPtr ip_ret = new IntPtr(result);
   return Marshal.PtrToStringAnsi(ip_ret);
  }
  public unsafe  vtkImplicitFunctionToImageStencil NewInstance() {
   vtkImplicitFunctionToImageStencil* cls = vtkImplicitFunctionToImageStencil_SafeDownCast_2a((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImplicitFunctionToImageStencil* resultant = vtkImplicitFunctionToImageStencil_NewInstance_29(cls);
   IntPtr ip_resultant = new IntPtr(resultant);
   return new vtkImplicitFunctionToImageStencil(ip_resultant,false);
  }
  public static new unsafe  vtkImplicitFunctionToImageStencil SafeDownCast(vtkObject o) {
   // o must not be null. GetNativePointer is called on it directly, so a null argument throws
   // NullReferenceException before any native call.
   vtkObject* any_obj = vtkObject_SafeDownCast((vtkObjectBase*)(o.GetNativePointer().ToPointer()));
   if(any_obj == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImplicitFunctionToImageStencil* cls = vtkImplicitFunctionToImageStencil_SafeDownCast_2a((vtkObjectBase*)any_obj);
   IntPtr ip_cls = new IntPtr(cls);
   return new vtkImplicitFunctionToImageStencil(ip_cls,false);
  }
  public unsafe vtkImplicitFunctionToImageStencil() : base(false) {
   bool alloc_failed = false;
   try {
    vtkImplicitFunctionToImageStencil* res=(vtkImplicitFunctionToImageStencil*)vtkImplicitFunctionToImageStencil_New_2c();
    IntPtr ip_res = new IntPtr(res);
    SetNativePointer( ip_res);
    alloc_failed = true;
   } finally {
    if(!alloc_failed) {
     base.Dispose(true);
    }
   }
  }
  public vtkImplicitFunctionToImageStencil( [MarshalAs(UnmanagedType.U1)] bool  donothing):base(donothing){}
  public  vtkImplicitFunctionToImageStencil(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst){}
  private void vtkImplicitFunctionToImageStencil_dummy() {
  }
  protected override  void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
  if(disposing) {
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
