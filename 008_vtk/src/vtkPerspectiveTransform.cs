/*
 * Wraps a native perspective transform so managed code can build, combine and query a 4x4
 * homogeneous matrix. Each instance method follows one path: it reads the native pointer held in
 * m_instance, checks that it is a vtkPerspectiveTransform through
 * Module1.DynamicDowncast_vtkPerspectiveTransform, throws ApplicationException if that gives null,
 * and then forwards its arguments unchanged to the matching Module1 function. Methods that take
 * other wrappers check those arguments first and the instance second. Native objects that come
 * back are put in new managed wrappers built with bConst false, and no returned pointer is checked
 * for null before wrapping.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Adds no fields of its own; every method works through m_instance, the native pointer held by the
/// base wrapper, so the managed object carries no transform state apart from that pointer.
/// </summary>
public class vtkPerspectiveTransform : vtkHomogeneousTransform {
  public unsafe string GetClassName()
  {
  IntPtr tmp_ptr_0 = m_instance;
  // m_instance is untyped, so the cast goes through vtkObjectBase. A null result means the native
  // object is not a perspective transform, and the guard on the next line turns that into an
  // ApplicationException before any native call is made.
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The name is read from the native object, so a wrapper around a native subclass reports that
  // subclass's name and not the name of this wrapper class.
  sbyte* __result = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  // PtrToStringAnsi copies the native characters into a new managed string, and gives null when
  // the pointer is zero.
  string __retObject = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
  return __retObject;
  }

  public unsafe vtkPerspectiveTransform NewInstance()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The native call makes a fresh object of the same class as this one. It is wrapped in a new
  // managed object that is distinct from this wrapper, so changes to it do not reach this
  // transform.
  global::vtkPerspectiveTransform* __result = Module1.vtkPerspectiveTransform_NewInstance((global::vtkPerspectiveTransform*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPerspectiveTransform __retbyval = new vtkPerspectiveTransform(__ret, false);
  return (vtkPerspectiveTransform)__retbyval;
  }

  public static unsafe vtkPerspectiveTransform SafeDownCast(vtkObject o)
  {
  // o must not be null: GetNativePointer is called on it directly, so a null argument raises
  // NullReferenceException before any cast.
  IntPtr tmp_ptr_0 = o.GetNativePointer();
  global::vtkObject* tmp_ptr_1 = (global::vtkObject*)Module1.DynamicCast_vtkObject((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  // Only this first cast, to vtkObject, is checked.
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The result of the class-specific cast is not checked. When o is some other kind of vtkObject,
  // the caller gets a wrapper around whatever the cast returned, null included, rather than an
  // exception.
  global::vtkPerspectiveTransform* __result = Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkPerspectiveTransform __retbyval = new vtkPerspectiveTransform(__ret, false);
  return (vtkPerspectiveTransform)__retbyval;
  }

  public unsafe void Identity()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Forwards to the native reset. Concatenations, input or stacked states that the native side may
  // hold are not touched by any managed code here.
  Module1.vtkPerspectiveTransform_Identity((global::vtkPerspectiveTransform*)tmp_ptr_1);
  }

  public unsafe void AdjustViewport(double oldXMin, double oldXMax, double oldYMin, double oldYMax, double newXMin, double newXMax, double newYMin, double newYMax)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // All eight values pass in declaration order: old x range, old y range, then new x range and new
  // y range. A mix-up in that order is not detected on the managed side.
  Module1.vtkPerspectiveTransform_AdjustViewport((global::vtkPerspectiveTransform*)tmp_ptr_1, oldXMin, oldXMax, oldYMin, oldYMax, newXMin, newXMax, newYMin, newYMax);
  }

  public unsafe void AdjustZBuffer(double oldNearZ, double oldFarZ, double newNearZ, double newFarZ)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The old near and far values come first, then the new pair. The argument order matches
  // AdjustViewport: old before new.
  Module1.vtkPerspectiveTransform_AdjustZBuffer((global::vtkPerspectiveTransform*)tmp_ptr_1, oldNearZ, oldFarZ, newNearZ, newFarZ);
  }

  public unsafe void Ortho(double xmin, double xmax, double ymin, double ymax, double znear, double zfar)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Ortho and Frustum share one argument order: x range, y range, then near and far. This lets a
  // caller switch between them without reordering its values.
  Module1.vtkPerspectiveTransform_Ortho((global::vtkPerspectiveTransform*)tmp_ptr_1, xmin, xmax, ymin, ymax, znear, zfar);
  }

  public unsafe void Frustum(double xmin, double xmax, double ymin, double ymax, double znear, double zfar)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_Frustum((global::vtkPerspectiveTransform*)tmp_ptr_1, xmin, xmax, ymin, ymax, znear, zfar);
  }

  public unsafe void Perspective(double angle, double aspect, double znear, double zfar)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // In VTK, angle is in degrees and aspect is width over height. For example, an 800 by 600 view
  // gives an aspect of 800 / 600 = 1.333.
  Module1.vtkPerspectiveTransform_Perspective((global::vtkPerspectiveTransform*)tmp_ptr_1, angle, aspect, znear, zfar);
  }

  public unsafe void Shear(double dxdz, double dydz, double zplane)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // dxdz and dydz are the shear rates in x and y per unit of z, and zplane is forwarded as the
  // third value.
  Module1.vtkPerspectiveTransform_Shear((global::vtkPerspectiveTransform*)tmp_ptr_1, dxdz, dydz, zplane);
  }

  public unsafe void Stereo(double angle, double focaldistance)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Takes only the angle and the focal distance; both are forwarded unchanged.
  Module1.vtkPerspectiveTransform_Stereo((global::vtkPerspectiveTransform*)tmp_ptr_1, angle, focaldistance);
  }

  public unsafe void SetupCamera(double p0, double p1, double p2, double fp0, double fp1, double fp2, double vup0, double vup1, double vup2)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The nine doubles are three 3D vectors flattened in order: camera position (p0..p2), focal
  // point (fp0..fp2) and view-up direction (vup0..vup2). Each triple must stay together and in x,
  // y, z order.
  Module1.vtkPerspectiveTransform_SetupCamera((global::vtkPerspectiveTransform*)tmp_ptr_1, p0, p1, p2, fp0, fp1, fp2, vup0, vup1, vup2);
  }

  public unsafe void Translate(double x, double y, double z)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_Translate((global::vtkPerspectiveTransform*)tmp_ptr_1, x, y, z);
  }

  public unsafe void RotateWXYZ(double angle, double x, double y, double z)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The angle comes first, then the axis as x, y, z. For example, RotateWXYZ(90, 0, 0, 1) asks for
  // the same turn about z as RotateZ(90).
  Module1.vtkPerspectiveTransform_RotateWXYZ((global::vtkPerspectiveTransform*)tmp_ptr_1, angle, x, y, z);
  }

  public unsafe void RotateX(double angle)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_RotateX((global::vtkPerspectiveTransform*)tmp_ptr_1, angle);
  }

  public unsafe void RotateY(double angle)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_RotateY((global::vtkPerspectiveTransform*)tmp_ptr_1, angle);
  }

  public unsafe void RotateZ(double angle)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_RotateZ((global::vtkPerspectiveTransform*)tmp_ptr_1, angle);
  }

  public unsafe void Scale(double x, double y, double z)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The three factors apply to x, y and z in that order; a zero factor is passed through
  // unchanged.
  Module1.vtkPerspectiveTransform_Scale((global::vtkPerspectiveTransform*)tmp_ptr_1, x, y, z);
  }

  public unsafe void SetMatrix(vtkMatrix4x4 matrix)
  {
  // The matrix is cast before this instance. If the matrix fails its check, the exception is
  // thrown before the transform is touched. Both checks raise the same message, so the exception
  // does not say which pointer failed.
  IntPtr tmp_ptr_0 = matrix.GetNativePointer();
  global::vtkMatrix4x4* tmp_ptr_1 = (global::vtkMatrix4x4*)Module1.DynamicDowncast_vtkMatrix4x4((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  IntPtr tmp_ptr_2 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_3 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_2.ToPointer());
  if(tmp_ptr_3 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_SetMatrix((global::vtkPerspectiveTransform*)tmp_ptr_3, (global::vtkMatrix4x4*)tmp_ptr_1);
  }

  /// <summary>
  /// Overload resolution picks this version for any vtkHomogeneousTransform wrapper, including
  /// another perspective transform. The overload below takes a raw vtkMatrix4x4 instead.
  /// </summary>
  public unsafe void Concatenate(vtkHomogeneousTransform transform)
  {
  IntPtr tmp_ptr_0 = transform.GetNativePointer();
  global::vtkHomogeneousTransform* tmp_ptr_1 = (global::vtkHomogeneousTransform*)Module1.DynamicDowncast_vtkHomogeneousTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  IntPtr tmp_ptr_2 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_3 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_2.ToPointer());
  if(tmp_ptr_3 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_Concatenate((global::vtkPerspectiveTransform*)tmp_ptr_3, (global::vtkHomogeneousTransform*)tmp_ptr_1);
  }

  public unsafe void Concatenate(vtkMatrix4x4 matrix)
  {
  IntPtr tmp_ptr_0 = matrix.GetNativePointer();
  global::vtkMatrix4x4* tmp_ptr_1 = (global::vtkMatrix4x4*)Module1.DynamicDowncast_vtkMatrix4x4((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  IntPtr tmp_ptr_2 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_3 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_2.ToPointer());
  if(tmp_ptr_3 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Same order of checks as the transform overload: the matrix first, then this instance.
  Module1.vtkPerspectiveTransform_Concatenate((global::vtkPerspectiveTransform*)tmp_ptr_3, (global::vtkMatrix4x4*)tmp_ptr_1);
  }

  public unsafe void PreMultiply()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // In VTK this switch and PostMultiply set the order in which later Concatenate, Translate,
  // Rotate and Scale calls combine with the current matrix. Neither switch changes a matrix that
  // is already built.
  Module1.vtkPerspectiveTransform_PreMultiply((global::vtkPerspectiveTransform*)tmp_ptr_1);
  }

  public unsafe void PostMultiply()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_PostMultiply((global::vtkPerspectiveTransform*)tmp_ptr_1);
  }

  public unsafe int GetNumberOfConcatenatedTransforms()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The count comes straight from the native object. It gives the valid range for
  // GetConcatenatedTransform: 0 to count - 1.
  int __result = Module1.vtkPerspectiveTransform_GetNumberOfConcatenatedTransforms((global::vtkPerspectiveTransform*)tmp_ptr_1);
  return __result;
  }

  public unsafe vtkHomogeneousTransform GetConcatenatedTransform(int i)
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // i is forwarded without any managed range check. The result is wrapped as the base
  // vtkHomogeneousTransform type even when the native object is a more derived class, and it is
  // not checked for null.
  global::vtkHomogeneousTransform* __result = Module1.vtkPerspectiveTransform_GetConcatenatedTransform((global::vtkPerspectiveTransform*)tmp_ptr_1, i);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkHomogeneousTransform __retbyval = new vtkHomogeneousTransform(__ret, false);
  return (vtkHomogeneousTransform)__retbyval;
  }

  public unsafe void SetInput(vtkHomogeneousTransform input)
  {
  // input must not be null: GetNativePointer is called on it directly. It is cast before this
  // instance, as in SetMatrix.
  IntPtr tmp_ptr_0 = input.GetNativePointer();
  global::vtkHomogeneousTransform* tmp_ptr_1 = (global::vtkHomogeneousTransform*)Module1.DynamicDowncast_vtkHomogeneousTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  IntPtr tmp_ptr_2 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_3 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_2.ToPointer());
  if(tmp_ptr_3 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_SetInput((global::vtkPerspectiveTransform*)tmp_ptr_3, (global::vtkHomogeneousTransform*)tmp_ptr_1);
  }

  public unsafe vtkHomogeneousTransform GetInput()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // A transform with no input still yields a wrapper, because the returned pointer is not checked
  // for null. Callers should check the wrapper's native pointer before they use it.
  global::vtkHomogeneousTransform* __result = Module1.vtkPerspectiveTransform_GetInput((global::vtkPerspectiveTransform*)tmp_ptr_1);
  IntPtr __ret = new IntPtr((void*)__result);
  vtkHomogeneousTransform __retbyval = new vtkHomogeneousTransform(__ret, false);
  return (vtkHomogeneousTransform)__retbyval;
  }

  public unsafe int GetInverseFlag()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The flag comes back as a raw int with no conversion to bool.
  int __result = Module1.vtkPerspectiveTransform_GetInverseFlag((global::vtkPerspectiveTransform*)tmp_ptr_1);
  return __result;
  }

  public unsafe void Push()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // Push and Pop are each forwarded one to one, with no managed bookkeeping of how deep the stack
  // is. Keep each Pop paired with an earlier Push.
  Module1.vtkPerspectiveTransform_Push((global::vtkPerspectiveTransform*)tmp_ptr_1);
  }

  public unsafe void Pop()
  {
  IntPtr tmp_ptr_0 = m_instance;
  global::vtkPerspectiveTransform* tmp_ptr_1 = (global::vtkPerspectiveTransform*)Module1.DynamicDowncast_vtkPerspectiveTransform((global::vtkObjectBase*)tmp_ptr_0.ToPointer());
  if(tmp_ptr_1 == null){throw new System.ApplicationException("Could not downcast pointer to native class.");}
  Module1.vtkPerspectiveTransform_Pop((global::vtkPerspectiveTransform*)tmp_ptr_1);
  }

  public unsafe vtkPerspectiveTransform() : base(false)
  {
      // created becomes true only after both vtkPerspectiveTransform_New and SetNativePointer
      // succeed. If either throws, the finally block calls base.Dispose(true), so the wrapper is
      // released before the exception leaves the constructor.
      bool created = false;
      try
      {
      IntPtr tmp_instance = new IntPtr((void*)Module1.vtkPerspectiveTransform_New());
      SetNativePointer(tmp_instance);
      created = true;
      }
      finally
      {
      if (!created)
          base.Dispose(true);
      }
  }

  /// <summary>
  /// Passes the flag straight to the base constructor and makes no native object here.
  /// </summary>
  public vtkPerspectiveTransform([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }

  /// <summary>
  /// Wraps an existing native pointer and makes no new one. Each wrapper that this class returns is
  /// built through this constructor with bConst false.
  /// </summary>
  public  vtkPerspectiveTransform(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst){}

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {

    // Both branches end in base.Dispose with the same argument. On the disposing path the call
    // sits in the finally of an empty try, and on .NET Framework that keeps a thread abort from
    // cutting it short.
    if(disposing){try{}finally{
    base.Dispose(disposing);
     }}
    else
    base.Dispose(disposing);
  }
}
}
