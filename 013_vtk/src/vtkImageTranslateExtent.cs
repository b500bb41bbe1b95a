/*
 * Wraps a native object in a managed class and forwards each call to it. Every instance method
 * casts the stored pointer m_instance to the native class type and throws ApplicationException
 * when that cast returns null. Only after that check does it call the matching native function.
 * The parameterless constructor creates the native object and registers its pointer with the base
 * through SetNativePointer. The other two constructors pass a flag or an existing pointer straight
 * to the base.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public partial class vtkImageTranslateExtent : vtkImageAlgorithm {
  public unsafe  string GetClassName() {
   vtkImageTranslateExtent* cls = vtkImageTranslateExtent_SafeDownCast_06((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   sbyte* result = vtkImageTranslateExtent_GetClassName_04(cls);
   IntPtr ip_ret = new IntPtr(result);
   // PtrToStringAnsi copies the native null-terminated string into a new managed string, and gives
   // null if the pointer is zero.
   return Marshal.PtrToStringAnsi(ip_ret);
  }
  public unsafe  vtkImageTranslateExtent NewInstance() {
   vtkImageTranslateExtent* cls = vtkImageTranslateExtent_SafeDownCast_06((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageTranslateExtent* resultant = vtkImageTranslateExtent_NewInstance_05(cls);
   IntPtr ip_resultant = new IntPtr(resultant);
   return new vtkImageTranslateExtent(ip_resultant,false);
  }
  public static new unsafe  vtkImageTranslateExtent SafeDownCast(vtkObject o) {
   vtkObject* any_obj = vtkObject_SafeDownCast((vtkObjectBase*)(o.GetNativePointer().ToPointer()));
   if(any_obj == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageTranslateExtent* cls = vtkImageTranslateExtent_SafeDownCast_06((vtkObjectBase*)any_obj);
   IntPtr ip_cls = new IntPtr(cls);
   return new vtkImageTranslateExtent(ip_cls,false);
  }
  public unsafe vtkImageTranslateExtent() : base(false) {
   bool alloc_failed = false;
   try {
    vtkImageTranslateExtent* res=(vtkImageTranslateExtent*)vtkImageTranslateExtent_New_08();
    IntPtr ip_res = new IntPtr(res);
    SetNativePointer( ip_res);
    // The flag turns true only after SetNativePointer returns. If the native creation or the
    // hand-off throws, the finally block below disposes the half-built wrapper through the base.
    alloc_failed = true;
   } finally {
    if(!alloc_failed) {
     base.Dispose(true);
    }
   }
  }
  public vtkImageTranslateExtent( [MarshalAs(UnmanagedType.U1)] bool  donothing):base(donothing){}
  public  vtkImageTranslateExtent(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst){}
  private void vtkImageTranslateExtent_dummy() {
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
