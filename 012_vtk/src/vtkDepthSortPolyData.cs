/*
 * Wraps a native depth-sorting poly-data filter for managed callers. Every instance method
 * re-derives a typed native pointer from m_instance through vtkDepthSortPolyData_SafeDownCast and
 * throws ApplicationException when that gives IntPtr.Zero. Otherwise it forwards to one native
 * entry point. The direction and sort-mode setters take nothing but that pointer. SetProp3D and
 * GetProp3D move a vtkProp3D native pointer across the boundary in each direction.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {

public partial class vtkDepthSortPolyData : vtkPolyDataAlgorithm {

  public new string GetClassName()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
      {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }
    // Marshal.PtrToStringAnsi copies the native name into a new managed string, and returns null
    // instead of throwing if the native getter yields IntPtr.Zero.
    return Marshal.PtrToStringAnsi(vtkObjectBase_GetClassName(mfPtr));
  }

  public new vtkDepthSortPolyData NewInstance()
  {
    IntPtr ret = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( ret == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }

    // The native call makes a new object of the same native type as this one, which is then
    // wrapped with false as the second constructor argument.
    return new vtkDepthSortPolyData(vtkDepthSortPolyData.vtkDepthSortPolyData_NewInstance(ret), false);
  }

  public static new vtkDepthSortPolyData SafeDownCast(vtkObject o)
  {
    IntPtr da;
    // o is dereferenced directly, so a null argument raises NullReferenceException before any
    // native call is made.
    da = vtkObject_SafeDownCast(o.GetNativePointer());
    if ( da == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }

    IntPtr ret;
    ret = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(da);
    return new vtkDepthSortPolyData(ret, false);
  }

  public void SetDirectionToFrontToBack()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkDepthSortPolyData.vtkDepthSortPolyData_SetDirectionToFrontToBack(mfPtr);
  }

  public void SetDirectionToBackToFront()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkDepthSortPolyData.vtkDepthSortPolyData_SetDirectionToBackToFront(mfPtr);
  }

  public void SetDirectionToSpecifiedVector()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkDepthSortPolyData.vtkDepthSortPolyData_SetDirectionToSpecifiedVector(mfPtr);
  }

  public void SetDepthSortModeToFirstPoint()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkDepthSortPolyData.vtkDepthSortPolyData_SetDepthSortModeToFirstPoint(mfPtr);
  }

  public void SetDepthSortModeToBoundsCenter()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkDepthSortPolyData.vtkDepthSortPolyData_SetDepthSortModeToBoundsCenter(mfPtr);
  }

  public void SetDepthSortModeToParametricCenter()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkDepthSortPolyData.vtkDepthSortPolyData_SetDepthSortModeToParametricCenter(mfPtr);
  }

  public void SetProp3D(vtkProp3D arg0)
  {
    IntPtr mfarg0;
    // The argument is validated before the receiver, so a null arg0 raises NullReferenceException
    // and a non-prop arg0 raises ApplicationException before this object's own pointer is checked.
    mfarg0 = vtkProp3D_SafeDownCast(arg0.GetNativePointer());
    if ( mfarg0 == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }

    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkDepthSortPolyData.vtkDepthSortPolyData_SetProp3D(mfPtr, mfarg0);
  }

  public vtkProp3D GetProp3D()
  {
    IntPtr mfPtr = vtkDepthSortPolyData.vtkDepthSortPolyData_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    // Each call builds a fresh managed wrapper around the returned pointer, so two calls give
    // distinct C# objects.
    return new vtkProp3D(vtkDepthSortPolyData.vtkDepthSortPolyData_GetProp3D(mfPtr), false);
  }

  public vtkDepthSortPolyData() : base(false)
  {
    bool bResult = false;
    try {
          // If the native allocation or SetNativePointer throws, bResult stays false and the
          // finally block disposes the base before the exception propagates. On success the
          // finally block does nothing.
          SetNativePointer(vtkDepthSortPolyData.vtkDepthSortPolyData_New());
          bResult = true;
        } finally {
         if (!bResult) {
             base.Dispose( true );
             }
        }
  }

  public vtkDepthSortPolyData(bool donothing) : base(donothing)
  {}

  public vtkDepthSortPolyData(IntPtr native, bool bConst) : base(native, bConst)
  {}
}
}
