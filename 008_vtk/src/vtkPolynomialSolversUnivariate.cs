/*
 * Exposes a native polynomial solver class to managed code. The instance methods follow the usual
 * wrapper pattern: downcast m_instance, throw ApplicationException on null, forward to Module1.
 * The division tolerance is read and written through static calls that need no instance at all.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkPolynomialSolversUnivariate : vtkObject {
  public unsafe string GetClassName()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPolynomialSolversUnivariate* tmp_ptr_1 = (global::vtkPolynomialSolversUnivariate*)Module1.DynamicDowncast_vtkPolynomialSolversUnivariate((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  sbyte* __result = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  string __retObject = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
  return __retObject;
  }

  public unsafe vtkPolynomialSolversUnivariate NewInstance()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPolynomialSolversUnivariate* tmp_ptr_1 = (global::vtkPolynomialSolversUnivariate*)Module1.DynamicDowncast_vtkPolynomialSolversUnivariate((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  global::vtkPolynomialSolversUnivariate* __result = Module1.vtkPolynomialSolversUnivariate_NewInstance((global::vtkPolynomialSolversUnivariate*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPolynomialSolversUnivariate __retbyval = new vtkPolynomialSolversUnivariate(__ret, false);
  return (vtkPolynomialSolversUnivariate)__retbyval;
  }

  public static unsafe vtkPolynomialSolversUnivariate SafeDownCast(vtkObject o)
  {
  IntPtr tmp_ptr_0 = o.GetNativePointer();
  global::vtkObject* tmp_ptr_1 = (global::vtkObject*)Module1.DynamicCast_vtkObject((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Only the vtkObject cast is checked; the class-specific result is wrapped even when it is null.
  global::vtkPolynomialSolversUnivariate* __result = Module1.DynamicDowncast_vtkPolynomialSolversUnivariate((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPolynomialSolversUnivariate __retbyval = new vtkPolynomialSolversUnivariate(__ret, false);
  return (vtkPolynomialSolversUnivariate)__retbyval;
  }

  /// <summary>
  /// The method is static and declared without unsafe, because no instance pointer is involved, so
  /// no downcast or null check happens. The value is set on the native class rather than on any one
  /// object, and it is forwarded without a range check.
  /// </summary>
  public static void SetDivisionTolerance(double tol)
  {
  Module1.vtkPolynomialSolversUnivariate_SetDivisionTolerance(tol);
  }

  public static double GetDivisionTolerance()
  {
  // Reads the same class-level value that SetDivisionTolerance writes, so it reflects the latest
  // call from any caller.
  double __result = Module1.vtkPolynomialSolversUnivariate_GetDivisionTolerance();
  return __result;
  }

  public unsafe vtkPolynomialSolversUnivariate() : base(false)
  {
      bool created = false;
      try
      {
      // If creation or SetNativePointer throws, created stays false and the finally block calls
      // base.Dispose(true).
      IntPtr tmp_instance = new IntPtr((void*)Module1.vtkPolynomialSolversUnivariate_New());
      SetNativePointer(tmp_instance);
      created = true;
      }
      finally
      {
      if (!created)
          base.Dispose(true);
      }
  }

  public vtkPolynomialSolversUnivariate([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }

  public  vtkPolynomialSolversUnivariate(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst){}

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {

    if(disposing){try{}finally{
    base.Dispose(disposing);
     }}
    else
    base.Dispose(disposing);
  }
}
}
