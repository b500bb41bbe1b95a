/*
 * Wraps a native plane implicit function. Each instance method checks m_instance with
 * Module1.DynamicDowncast_vtkPlane, throws ApplicationException on null, and then forwards to the
 * matching Module1 call. Objects that come back are wrapped with bConst false.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkPlane : vtkImplicitFunction {
  public unsafe string GetClassName()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlane* tmp_ptr_1 = (global::vtkPlane*)Module1.DynamicDowncast_vtkPlane((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  sbyte* __result = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  string __retObject = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
  return __retObject;
  }

  public unsafe vtkPlane NewInstance()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlane* tmp_ptr_1 = (global::vtkPlane*)Module1.DynamicDowncast_vtkPlane((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  global::vtkPlane* __result = Module1.vtkPlane_NewInstance((global::vtkPlane*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlane __retbyval = new vtkPlane(__ret, false);
  return (vtkPlane)__retbyval;
  }

  public static unsafe vtkPlane SafeDownCast(vtkObject o)
  {
  IntPtr tmp_ptr_0 = o.GetNativePointer();
  global::vtkObject* tmp_ptr_1 = (global::vtkObject*)Module1.DynamicCast_vtkObject((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Only the vtkObject cast is checked. A non-plane object comes back as a wrapper around the
  // unchecked cast result.
  global::vtkPlane* __result = Module1.DynamicDowncast_vtkPlane((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlane __retbyval = new vtkPlane(__ret, false);
  return (vtkPlane)__retbyval;
  }

  public unsafe double EvaluateFunction(double x, double y, double z)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlane* tmp_ptr_1 = (global::vtkPlane*)Module1.DynamicDowncast_vtkPlane((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // In VTK this evaluates the plane equation, and its sign tells which side of the plane the point
  // lies on. For example, with normal (0,0,1) through (0,0,0), the point (1,2,3) gives 3.
  double __result = Module1.vtkPlane_EvaluateFunction((global::vtkPlane*)tmp_ptr_1, x, y, z);
  return __result;
  }

  public unsafe void Push(double distance)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlane* tmp_ptr_1 = (global::vtkPlane*)Module1.DynamicDowncast_vtkPlane((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // distance is forwarded unchanged; in VTK a negative value moves the plane against its normal.
  Module1.vtkPlane_Push((global::vtkPlane*)tmp_ptr_1, distance);
  }

  public unsafe vtkPlane() : base(false)
  {
      bool created = false;
      try
      {
      IntPtr tmp_instance = new IntPtr((void*)Module1.vtkPlane_New());
      SetNativePointer(tmp_instance);
      created = true;
      }
      finally
      {
      // Releases the wrapper through base.Dispose(true) if native creation or SetNativePointer
      // threw.
      if (!created)
          base.Dispose(true);
      }
  }

  public vtkPlane([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }

  public  vtkPlane(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst){}

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {

    if(disposing){try{}finally{
    base.Dispose(disposing);
     }}
    else
    base.Dispose(disposing);
  }
}
}
