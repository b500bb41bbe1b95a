/*
 * Wraps the native point placer base type, providing the class-name query, instance creation and
 * down-casting. Each of these methods casts m_instance or the argument, throws
 * ApplicationException on IntPtr.Zero, then calls Module1. vtkBoundedPlanePointPlacer derives from
 * this class and hides its NewInstance.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkPointPlacer : vtkObject
  {
    public  new string GetClassName()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkPointPlacervtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.GetClassName(vtkobjectvtkcast);
      return Marshal.PtrToStringAnsi(ret);
    }

    public vtkPointPlacer NewInstance()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkPointPlacervtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  new IntPtr(Module1.vtkPointPlacerNewInstance(vtkobjectvtkcast));
      // The returned pointer is wrapped as a base vtkPointPlacer, whatever native subtype it may
      // be.
      return new vtkPointPlacer(ret, false);
    }

    public new static  vtkPointPlacer SafeDownCast(vtkObject o)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkObjectvtkcast(o.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.vtkPointPlacervtkcast(vtkobjectvtkcast);
      return new vtkPointPlacer(ret, false);
    }

    public vtkPointPlacer(): base (false)
    {
      bool err = false;
      try
      {
      IntPtr ret = new IntPtr(Module1.vtkPointPlacernew());
      base.SetNativePointer(ret);
      // Set only after the native object is created and stored, so finally disposes only if one of
      // those steps threw.
      err = true;
      }
      finally
      {
        if (err == false)
          base.Dispose(true);
      }
    }

    public vtkPointPlacer(bool donothing): base (donothing)
    {
    }

    public vtkPointPlacer(IntPtr native, bool bConst) : base (native, bConst)
    {
    }

    /// <summary>
    /// The body is empty, and Dispose calls it inside try so base.Dispose(true) still runs if it
    /// ever throws.
    /// </summary>
    void ReleaseManaged()
    {
    }


    protected override void Dispose(bool disposing)
    {
      // When disposing is false, the managed release step is skipped and only base.Dispose(false)
      // runs.
      if (disposing)
      {
        try
        {
          ReleaseManaged();
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
        base.Dispose(false);

    }

  }
}
