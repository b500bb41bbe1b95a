/*
 * Wraps a native terrain decimation filter. Each method downcasts m_instance through
 * vtkGreedyTerrainDecimation_SafeDownCast, throws ApplicationException if the result is
 * IntPtr.Zero, and hands the typed pointer to one native function. The four error-measure setters
 * pass no value besides that pointer. The static SafeDownCast runs a generic object cast first,
 * then the class-specific cast, on any vtkObject's native pointer.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {

public partial class vtkGreedyTerrainDecimation : vtkPolyDataAlgorithm {

  public new string GetClassName()
  {
    IntPtr mfPtr = vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
      {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }
    return Marshal.PtrToStringAnsi(vtkObjectBase_GetClassName(mfPtr));
  }

  public new vtkGreedyTerrainDecimation NewInstance()
  {
    IntPtr ret = vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SafeDownCast(m_instance);
    if ( ret == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }

    // The factory is called on this object's own downcast pointer, and its result is wrapped with
    // false as the second constructor argument.
    return new vtkGreedyTerrainDecimation(vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_NewInstance(ret), false);
  }

  public static new vtkGreedyTerrainDecimation SafeDownCast(vtkObject o)
  {
    IntPtr da;
    // Passing null here raises NullReferenceException before any native call.
    da = vtkObject_SafeDownCast(o.GetNativePointer());
    if ( da == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }

    IntPtr ret;
    ret = vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SafeDownCast(da);
    return new vtkGreedyTerrainDecimation(ret, false);
  }

  public void SetErrorMeasureToNumberOfTriangles()
  {
    IntPtr mfPtr = vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    // This method returns nothing and inspects nothing after the call. The only exception it
    // raises itself comes from the downcast above.
    vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SetErrorMeasureToNumberOfTriangles(mfPtr);
  }

  public void SetErrorMeasureToSpecifiedReduction()
  {
    IntPtr mfPtr = vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SetErrorMeasureToSpecifiedReduction(mfPtr);
  }

  public void SetErrorMeasureToAbsoluteError()
  {
    IntPtr mfPtr = vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SetErrorMeasureToAbsoluteError(mfPtr);
  }

  public void SetErrorMeasureToRelativeError()
  {
    IntPtr mfPtr = vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_SetErrorMeasureToRelativeError(mfPtr);
  }

  public vtkGreedyTerrainDecimation() : base(false)
  {
    bool bResult = false;
    try {
          // If the native constructor or SetNativePointer throws, bResult is still false, so
          // base.Dispose(true) runs before the exception leaves the constructor.
          SetNativePointer(vtkGreedyTerrainDecimation.vtkGreedyTerrainDecimation_New());
          bResult = true;
        } finally {
         if (!bResult) {
             base.Dispose( true );
             }
        }
  }

  public vtkGreedyTerrainDecimation(bool donothing) : base(donothing)
  {}

  public vtkGreedyTerrainDecimation(IntPtr native, bool bConst) : base(native, bConst)
  {}
}
}
