/*
 * Wraps a native collection that accepts only planes. AddItem and GetNextItem both check the plane
 * argument or result types through Module1 before they forward. Each call first casts m_instance
 * with Module1.DynamicDowncast_vtkPlaneCollection and throws ApplicationException when that cast
 * gives null.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkPlaneCollection : vtkCollection {
  public unsafe string GetClassName()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlaneCollection* tmp_ptr_1 = (global::vtkPlaneCollection*)Module1.DynamicDowncast_vtkPlaneCollection((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  sbyte* __result = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  string __retObject = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
  return __retObject;
  }

  public unsafe vtkPlaneCollection NewInstance()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlaneCollection* tmp_ptr_1 = (global::vtkPlaneCollection*)Module1.DynamicDowncast_vtkPlaneCollection((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  global::vtkPlaneCollection* __result = Module1.vtkPlaneCollection_NewInstance((global::vtkPlaneCollection*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlaneCollection __retbyval = new vtkPlaneCollection(__ret, false);
  return (vtkPlaneCollection)__retbyval;
  }

  public static unsafe vtkPlaneCollection SafeDownCast(vtkObject o)
  {
  IntPtr tmp_ptr_0 = o.GetNativePointer();
  global::vtkObject* tmp_ptr_1 = (global::vtkObject*)Module1.DynamicCast_vtkObject((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Only the vtkObject cast is checked; what the class-specific cast returns is wrapped as it is.
  global::vtkPlaneCollection* __result = Module1.DynamicDowncast_vtkPlaneCollection((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlaneCollection __retbyval = new vtkPlaneCollection(__ret, false);
  return (vtkPlaneCollection)__retbyval;
  }

  public unsafe void AddItem(vtkPlane arg0)
  {
  // arg0 must not be null, and its native object must be a plane. Its check runs before the
  // collection's, so a bad item throws before the collection is touched.
  IntPtr tmp_ptr_0 = arg0.GetNativePointer();
  global::vtkPlane* tmp_ptr_1 = (global::vtkPlane*)Module1.DynamicDowncast_vtkPlane((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  IntPtr tmp_ptr_2 = m_instance;
  global::vtkPlaneCollection* tmp_ptr_3 = (global::vtkPlaneCollection*)Module1.DynamicDowncast_vtkPlaneCollection((global::vtkObjectBase*)tmp_ptr_2.ToPointer());
  if(tmp_ptr_3 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPlaneCollection_AddItem((global::vtkPlaneCollection*)tmp_ptr_3, (global::vtkPlane*)tmp_ptr_1);
  }

  public unsafe vtkPlane GetNextItem()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPlaneCollection* tmp_ptr_1 = (global::vtkPlaneCollection*)Module1.DynamicDowncast_vtkPlaneCollection((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Each call advances the native traversal position, so two callers sharing one collection
  // interfere with each other. Past the last item the native result is still wrapped, because
  // there is no null check, so callers must test the returned wrapper's native pointer to detect
  // the end.
  global::vtkPlane* __result = Module1.vtkPlaneCollection_GetNextItem((global::vtkPlaneCollection*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPlane __retbyval = new vtkPlane(__ret, false);
  return (vtkPlane)__retbyval;
  }

  public unsafe vtkPlaneCollection() : base(false)
  {
      bool created = false;
      try
      {
      IntPtr tmp_instance = new IntPtr((void*)Module1.vtkPlaneCollection_New());
      // created stays false if native creation or SetNativePointer throws. That makes the finally
      // block release the wrapper through base.Dispose(true).
      SetNativePointer(tmp_instance);
      created = true;
      }
      finally
      {
      if (!created)
          base.Dispose(true);
      }
  }

  public vtkPlaneCollection([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }

  public  vtkPlaneCollection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst){}

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {

    if(disposing){try{}finally{
    base.Dispose(disposing);
     }}
    else
    base.Dispose(disposing);
  }
}
}
