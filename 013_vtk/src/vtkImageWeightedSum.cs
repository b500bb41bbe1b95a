/*
 * Exposes a native object through a managed wrapper that keeps no state of its own beyond the base
 * class's m_instance pointer. Each instance method re-casts that pointer to the native class type
 * on every call and throws ApplicationException when the cast yields null. CalculateTotalWeight
 * returns whatever double the native side computes. NewInstance and SafeDownCast wrap returned
 * native pointers in new managed objects through the pointer-taking constructor. Dispose forwards
 * both the explicit and the finalizer path to the base.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public partial class vtkImageWeightedSum : vtkThreadedImageAlgorithm {
  public unsafe  string GetClassName() {
   vtkImageWeightedSum* cls = vtkImageWeightedSum_SafeDownCast_23((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   sbyte* result = vtkImageWeightedSum_GetClassName_21(cls);
   IntPtr ip_ret = new IntPtr(result);
   return Marshal.PtrToStringAnsi(ip_ret);
  }
  public unsafe  vtkImageWeightedSum NewInstance() {
   vtkImageWeightedSum* cls = vtkImageWeightedSum_SafeDownCast_23((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageWeightedSum* resultant = vtkImageWeightedSum_NewInstance_22(cls);
   IntPtr ip_resultant = new IntPtr(resultant);
   return new vtkImageWeightedSum(ip_resultant,false);
  }
  public static new unsafe  vtkImageWeightedSum SafeDownCast(vtkObject o) {
   vtkObject* any_obj = vtkObject_SafeDownCast((vtkObjectBase*)(o.GetNativePointer().ToPointer()));
   if(any_obj == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageWeightedSum* cls = vtkImageWeightedSum_SafeDownCast_23((vtkObjectBase*)any_obj);
   IntPtr ip_cls = new IntPtr(cls);
   return new vtkImageWeightedSum(ip_cls,false);
  }
  public unsafe  double CalculateTotalWeight() {
   vtkImageWeightedSum* cls = vtkImageWeightedSum_SafeDownCast_23((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   // The value is returned exactly as native code produced it. Nothing is cached here, so each
   // call goes back to the native object and reflects its current settings.
   double result = vtkImageWeightedSum_CalculateTotalWeight_26(cls);
   return result;
  }
  public unsafe vtkImageWeightedSum() : base(false) {
   bool alloc_failed = false;
   try {
    // The factory result is cast to the class pointer type and then wrapped as an IntPtr. Any
    // exception inside this block leaves the flag false, so the finally block disposes through the
    // base.
    vtkImageWeightedSum* res=(vtkImageWeightedSum*)vtkImageWeightedSum_New_27();
    IntPtr ip_res = new IntPtr(res);
    SetNativePointer( ip_res);
    alloc_failed = true;
   } finally {
    if(!alloc_failed) {
     base.Dispose(true);
    }
   }
  }
  public vtkImageWeightedSum( [MarshalAs(UnmanagedType.U1)] bool  donothing):base(donothing){}
  public  vtkImageWeightedSum(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst){}
  private void vtkImageWeightedSum_dummy() {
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
