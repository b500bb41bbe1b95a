/*
 * Wraps a native set of planes used as one implicit function. Each instance method casts
 * m_instance through Module1.DynamicDowncast_vtkPlanes, throws ApplicationException when the cast
 * gives null, and then forwards to the matching Module1 call. Methods that take a vtkPlane or
 * vtkDataArray check that argument first. The two GetPlane overloads differ in where the plane
 * comes from: one fills a plane the caller supplies, the other returns a native plane wrapped with
 * bConst false.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkPlanes : vtkImplicitFunction {
  public unsafe string GetClassName()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlanes* tmp_ptr_1 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  sbyte* __result = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  string __retObject = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
  return __retObject;
  }

  public unsafe vtkPlanes NewInstance()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlanes* tmp_ptr_1 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  global::vtkPlanes* __result = Module1.vtkPlanes_NewInstance((global::vtkPlanes*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlanes __retbyval = new vtkPlanes(__ret, false);
  return (vtkPlanes)__retbyval;
  }

  public static unsafe vtkPlanes SafeDownCast(vtkObject o)
  {
  IntPtr tmp_ptr_0 = o.GetNativePointer();
  global::vtkObject* tmp_ptr_1 = (global::vtkObject*)Module1.DynamicCast_vtkObject((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The class-specific cast result is not checked, so a non-vtkPlanes object yields a wrapper
  // rather than an exception.
  global::vtkPlanes* __result = Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlanes __retbyval = new vtkPlanes(__ret, false);
  return (vtkPlanes)__retbyval;
  }

  public unsafe double EvaluateFunction(double x, double y, double z)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlanes* tmp_ptr_1 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // In VTK the result is the largest value among the member planes' own evaluations. A negative
  // result therefore means the point is on the inner side of every plane.
  double __result = Module1.vtkPlanes_EvaluateFunction((global::vtkPlanes*)tmp_ptr_1, x, y, z);
  return __result;
  }

  public unsafe void SetNormals(vtkDataArray normals)
  {
  // normals must not be null and must wrap a vtkDataArray. In VTK the array holds one
  // three-component normal per plane.
  IntPtr tmp_ptr_0 = normals.GetNativePointer();
  global::vtkDataArray* tmp_ptr_1 = (global::vtkDataArray*)Module1.DynamicDowncast_vtkDataArray((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  IntPtr tmp_ptr_2 = m_instance;
  global::vtkPlanes* tmp_ptr_3 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_2.ToPointer());
  if(tmp_ptr_3 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPlanes_SetNormals((global::vtkPlanes*)tmp_ptr_3, (global::vtkDataArray*)tmp_ptr_1);
  }

  public unsafe void SetBounds(double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlanes* tmp_ptr_1 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // In VTK this builds six planes, one per face of the box. After the call, GetNumberOfPlanes
  // gives 6.
  Module1.vtkPlanes_SetBounds((global::vtkPlanes*)tmp_ptr_1, xmin, xmax, ymin, ymax, zmin, zmax);
  }

  public unsafe int GetNumberOfPlanes()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlanes* tmp_ptr_1 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The count sets the valid range of i for both GetPlane overloads: 0 to count - 1.
  int __result = Module1.vtkPlanes_GetNumberOfPlanes((global::vtkPlanes*)tmp_ptr_1);
  return __result;
  }

  public unsafe void GetPlane(int i, vtkPlane plane)
  {
  // plane is a caller-owned output: the native call writes plane i into it. It is checked before
  // this instance, and i is not range-checked on the managed side.
  IntPtr tmp_ptr_0 = plane.GetNativePointer();
  global::vtkPlane* tmp_ptr_1 = (global::vtkPlane*)Module1.DynamicDowncast_vtkPlane((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  IntPtr tmp_ptr_2 = m_instance;
  global::vtkPlanes* tmp_ptr_3 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_2.ToPointer());
  if(tmp_ptr_3 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPlanes_GetPlane((global::vtkPlanes*)tmp_ptr_3, i, (global::vtkPlane*)tmp_ptr_1);
  }

  public unsafe vtkPlane GetPlane(int i)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlanes* tmp_ptr_1 = (global::vtkPlanes*)Module1.DynamicDowncast_vtkPlanes((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Unlike the overload above, this one needs no plane from the caller. The native result is
  // wrapped with bConst false and is not checked for null.
  global::vtkPlane* __result = Module1.vtkPlanes_GetPlane((global::vtkPlanes*)tmp_ptr_1, i);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlane __retbyval = new vtkPlane(__ret, false);
  return (vtkPlane)__retbyval;
  }

  public unsafe vtkPlanes() : base(false)
  {
      bool created = false;
      try
      {
      IntPtr tmp_instance = new IntPtr((void*)Module1.vtkPlanes_New());
      SetNativePointer(tmp_instance);
      created = true;
      }
      finally
      {
      // Runs base.Dispose(true) only when native creation or SetNativePointer threw before created
      // was set.
      if (!created)
          base.Dispose(true);
      }
  }

  public vtkPlanes([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }

  public  vtkPlanes(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst){}

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {

    if(disposing){try{}finally{
    base.Dispose(disposing);
     }}
    else
    base.Dispose(disposing);
  }
}
}
