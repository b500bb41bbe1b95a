/*
 * Wraps a native image-to-poly-data filter. Each method downcasts m_instance through
 * vtkImageToPolyDataFilter_SafeDownCast, throws ApplicationException on IntPtr.Zero, and forwards
 * to one native function. Three setters choose an output style and two choose a color mode. They
 * are separate groups of argument-free calls, and neither group takes a value from the caller.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {

public partial class vtkImageToPolyDataFilter : vtkPolyDataAlgorithm {

  public new string GetClassName()
  {
    IntPtr mfPtr = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
      {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }
    return Marshal.PtrToStringAnsi(vtkObjectBase_GetClassName(mfPtr));
  }

  public new vtkImageToPolyDataFilter NewInstance()
  {
    IntPtr ret = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(m_instance);
    if ( ret == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }

    // The native factory runs on this object's downcast pointer. Its result is wrapped with false
    // as the second constructor argument.
    return new vtkImageToPolyDataFilter(vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_NewInstance(ret), false);
  }

  public static new vtkImageToPolyDataFilter SafeDownCast(vtkObject o)
  {
    IntPtr da;
    // Passing null raises NullReferenceException before this cast.
    da = vtkObject_SafeDownCast(o.GetNativePointer());
    if ( da == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }

    IntPtr ret;
    ret = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(da);
    return new vtkImageToPolyDataFilter(ret, false);
  }

  public void SetOutputStyleToPixelize()
  {
    IntPtr mfPtr = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    // The style setters pass only the downcast pointer and return nothing, so this method raises
    // no exception of its own after the downcast.
    vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SetOutputStyleToPixelize(mfPtr);
  }

  public void SetOutputStyleToPolygonalize()
  {
    IntPtr mfPtr = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SetOutputStyleToPolygonalize(mfPtr);
  }

  public void SetOutputStyleToRunLength()
  {
    IntPtr mfPtr = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SetOutputStyleToRunLength(mfPtr);
  }

  public void SetColorModeToLUT()
  {
    IntPtr mfPtr = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    // The color-mode setters follow the same pattern as the style setters and take no value from
    // the caller.
    vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SetColorModeToLUT(mfPtr);
  }

  public void SetColorModeToLinear256()
  {
    IntPtr mfPtr = vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }
    vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_SetColorModeToLinear256(mfPtr);
  }

  public vtkImageToPolyDataFilter() : base(false)
  {
    bool bResult = false;
    try {
          // If allocation or SetNativePointer throws, bResult remains false, so the finally block
          // calls base.Dispose(true) before the exception leaves.
          SetNativePointer(vtkImageToPolyDataFilter.vtkImageToPolyDataFilter_New());
          bResult = true;
        } finally {
         if (!bResult) {
             base.Dispose( true );
             }
        }
  }

  public vtkImageToPolyDataFilter(bool donothing) : base(donothing)
  {}

  public vtkImageToPolyDataFilter(IntPtr native, bool bConst) : base(native, bConst)
  {}
}
}
