/*
 * Presents a native object as a managed class whose methods all follow one pattern: cast
 * m_instance to the native class type, throw ApplicationException if the cast gives null, then
 * call a native function with that pointer. SafeDownCast accepts any managed vtkObject, passes it
 * through two casts (first to the generic object type, then to this class) and wraps the result.
 * SetKernelSize sends its three integers on unchanged. Construction allocates the native object,
 * and Dispose hands cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public partial class vtkImageVariance3D : vtkImageSpatialAlgorithm {
  public unsafe  string GetClassName() {
   vtkImageVariance3D* cls = vtkImageVariance3D_SafeDownCast_0f((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   sbyte* result = vtkImageVariance3D_GetClassName_0d(cls);
   IntPtr ip_ret = new IntPtr(result);
   return Marshal.PtrToStringAnsi(ip_ret);
  }
  public unsafe  vtkImageVariance3D NewInstance() {
   vtkImageVariance3D* cls = vtkImageVariance3D_SafeDownCast_0f((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageVariance3D* resultant = vtkImageVariance3D_NewInstance_0e(cls);
   IntPtr ip_resultant = new IntPtr(resultant);
   return new vtkImageVariance3D(ip_resultant,false);
  }
  public static new unsafe  vtkImageVariance3D SafeDownCast(vtkObject o) {
   // Only a null from this first cast raises an exception. The pointer returned by the second cast
   // is wrapped as it comes back.
   vtkObject* any_obj = vtkObject_SafeDownCast((vtkObjectBase*)(o.GetNativePointer().ToPointer()));
   if(any_obj == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkImageVariance3D* cls = vtkImageVariance3D_SafeDownCast_0f((vtkObjectBase*)any_obj);
   IntPtr ip_cls = new IntPtr(cls);
   return new vtkImageVariance3D(ip_cls,false);
  }
  public unsafe  void SetKernelSize(int size0, int size1, int size2) {
   vtkImageVariance3D* cls = vtkImageVariance3D_SafeDownCast_0f((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   // The three sizes reach native code exactly as given. No range or sign check is made on the
   // managed side, so SetKernelSize(3, 3, 1) sends 3, 3 and 1.
   vtkImageVariance3D_SetKernelSize_11(cls,size0, size1, size2);
  }
  public unsafe vtkImageVariance3D() : base(false) {
   bool alloc_failed = false;
   try {
    vtkImageVariance3D* res=(vtkImageVariance3D*)vtkImageVariance3D_New_13();
    IntPtr ip_res = new IntPtr(res);
    SetNativePointer( ip_res);
    alloc_failed = true;
   } finally {
    if(!alloc_failed) {
     base.Dispose(true);
    }
   }
  }
  public vtkImageVariance3D( [MarshalAs(UnmanagedType.U1)] bool  donothing):base(donothing){}
  public  vtkImageVariance3D(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst){}
  private void vtkImageVariance3D_dummy() {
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
