/*
 * Wraps a native grid-based warp transform. Each method downcasts m_instance with
 * vtkGridTransform_SafeDownCast, raises ApplicationException on IntPtr.Zero, and forwards to one
 * native function. The interpolation mode can be set from a raw integer or through three named
 * setters. It can be read back only as a string.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {

public partial class vtkGridTransform : vtkWarpTransform {

  public new string GetClassName()
  {
    IntPtr mfPtr = vtkGridTransform.vtkGridTransform_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
      {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }
    return Marshal.PtrToStringAnsi(vtkObjectBase_GetClassName(mfPtr));
  }

  public new vtkGridTransform NewInstance()
  {
    IntPtr ret = vtkGridTransform.vtkGridTransform_SafeDownCast(m_instance);
    if ( ret == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }

    // A new native object of the same type is created from this one and wrapped with false as the
    // second argument.
    return new vtkGridTransform(vtkGridTransform.vtkGridTransform_NewInstance(ret), false);
  }

  public static new vtkGridTransform SafeDownCast(vtkObject o)
  {
    IntPtr da;
    // A null o raises NullReferenceException here. A zero result from this generic cast raises
    // ApplicationException.
    da = vtkObject_SafeDownCast(o.GetNativePointer());
    if ( da == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }

    IntPtr ret;
    ret = vtkGridTransform.vtkGridTransform_SafeDownCast(da);
    return new vtkGridTransform(ret, false);
  }

  public void SetInterpolationMode(int mode)
  {
    IntPtr mfPtr = vtkGridTransform.vtkGridTransform_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    // mode is forwarded unchanged with no managed range check, so the meaning of each integer is
    // decided on the native side.
    vtkGridTransform.vtkGridTransform_SetInterpolationMode(mfPtr, mode);
  }

  public void SetInterpolationModeToNearestNeighbor()
  {
    IntPtr mfPtr = vtkGridTransform.vtkGridTransform_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkGridTransform.vtkGridTransform_SetInterpolationModeToNearestNeighbor(mfPtr);
  }

  public void SetInterpolationModeToLinear()
  {
    IntPtr mfPtr = vtkGridTransform.vtkGridTransform_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkGridTransform.vtkGridTransform_SetInterpolationModeToLinear(mfPtr);
  }

  public void SetInterpolationModeToCubic()
  {
    IntPtr mfPtr = vtkGridTransform.vtkGridTransform_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkGridTransform.vtkGridTransform_SetInterpolationModeToCubic(mfPtr);
  }

  public string GetInterpolationModeAsString()
  {
    IntPtr mfPtr = vtkGridTransform.vtkGridTransform_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    // The native string is copied into a new managed string on every call. A zero pointer from
    // native yields null rather than an exception.
    return Marshal.PtrToStringAnsi(vtkGridTransform.vtkGridTransform_GetInterpolationModeAsString(mfPtr));
  }

  public vtkGridTransform() : base(false)
  {
    bool bResult = false;
    try {
          // A throw from allocation or SetNativePointer leaves bResult false, so the finally block
          // disposes the base and the exception propagates.
          SetNativePointer(vtkGridTransform.vtkGridTransform_New());
          bResult = true;
        } finally {
         if (!bResult) {
             base.Dispose( true );
             }
        }
  }

  public vtkGridTransform(bool donothing) : base(donothing)
  {}

  public vtkGridTransform(IntPtr native, bool bConst) : base(native, bConst)
  {}
}
}
