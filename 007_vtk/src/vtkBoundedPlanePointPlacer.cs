/*
 * Wraps a native point placer constrained by planes and forwards every call through Module1. Each
 * instance method casts m_instance to the placer type and throws ApplicationException on
 * IntPtr.Zero before calling native code. The projection methods pick an X, Y, Z or oblique
 * normal, and SetObliquePlane and SetProjectionPosition hand a plane or a double to the native
 * object. Bounding planes can be added one at a time, removed singly or all at once, or supplied
 * as a vtkPlanes collection. Methods taking a wrapper argument cast and check that argument before
 * casting this instance.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkBoundedPlanePointPlacer : vtkPointPlacer
  {
    public new string GetClassName()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.GetClassName(vtkobjectvtkcast);
      return Marshal.PtrToStringAnsi(ret);
    }

    /// <summary>
    /// Marked new because vtkPointPlacer declares a NewInstance that returns the base wrapper type;
    /// this one returns a vtkBoundedPlanePointPlacer wrapper instead.
    /// </summary>
    public new vtkBoundedPlanePointPlacer NewInstance()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  new IntPtr(Module1.vtkBoundedPlanePointPlacerNewInstance(vtkobjectvtkcast));
      return new vtkBoundedPlanePointPlacer(ret, false);
    }

    public new static  vtkBoundedPlanePointPlacer SafeDownCast(vtkObject o)
    {
      // The object is first checked as a vtkObject, then cast to this type, and the result is
      // wrapped with bConst false.
      IntPtr vtkobjectvtkcast =   Module1.vtkObjectvtkcast(o.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.vtkBoundedPlanePointPlacervtkcast(vtkobjectvtkcast);
      return new vtkBoundedPlanePointPlacer(ret, false);
    }

    /// <summary>
    /// Each of the four SetProjectionNormalTo methods makes a single native call that takes no
    /// value beyond the placer pointer.
    /// </summary>
    public void SetProjectionNormalToXAxis()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.SetProjectionNormalToXAxis(vtkobjectvtkcast )   ;
    }

    public void SetProjectionNormalToYAxis()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.SetProjectionNormalToYAxis(vtkobjectvtkcast )   ;
    }

    public void SetProjectionNormalToZAxis()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.SetProjectionNormalToZAxis(vtkobjectvtkcast )   ;
    }

    public void SetProjectionNormalToOblique()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.SetProjectionNormalToOblique(vtkobjectvtkcast )   ;
    }

    public void SetObliquePlane(vtkPlane arg0)
    {
      // The plane is cast to vtkPlane first, so a failing plane throws before this placer is cast,
      // and a null arg0 throws NullReferenceException at GetNativePointer.
      IntPtr vtkobjectvtkcast =   Module1.vtkPlanevtkcast(arg0.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr xxx1 =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (xxx1 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.SetObliquePlane(xxx1 , vtkobjectvtkcast) ;
    }

    public void SetProjectionPosition(double position)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       // position reaches native code unchanged, and no range check is made here.
       Module1.SetProjectionPosition(vtkobjectvtkcast , position) ;
    }

    public void AddBoundingPlane(vtkPlane plane)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkPlanevtkcast(plane.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr xxx1 =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (xxx1 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The placer pointer goes first and the plane second, the same order RemoveBoundingPlane and
      // SetBoundingPlanes use.
      Module1.AddBoundingPlane(xxx1 , vtkobjectvtkcast) ;
    }

    public void RemoveBoundingPlane(vtkPlane plane)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkPlanevtkcast(plane.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr xxx1 =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (xxx1 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.RemoveBoundingPlane(xxx1 , vtkobjectvtkcast) ;
    }

    public void RemoveAllBoundingPlanes()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       // All bounding planes are cleared in one native call, with nothing passed but the placer
       // pointer.
       Module1.RemoveAllBoundingPlanes(vtkobjectvtkcast )   ;
    }

    public void SetBoundingPlanes(vtkPlanes planes)
    {
      // This method takes a vtkPlanes collection rather than a single vtkPlane, so the argument is
      // cast with vtkPlanesvtkcast and checked before the placer.
      IntPtr vtkobjectvtkcast =   Module1.vtkPlanesvtkcast(planes.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr xxx1 =   Module1.vtkBoundedPlanePointPlacervtkcast(m_instance)  ;
      if (xxx1 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.SetBoundingPlanes(xxx1 , vtkobjectvtkcast) ;
    }

    public vtkBoundedPlanePointPlacer(): base (false)
    {
      bool err = false;
      try
      {
      IntPtr ret = new IntPtr(Module1.vtkBoundedPlanePointPlacernew());
      base.SetNativePointer(ret);
      // err is true only once the native placer is created and stored, so the finally block
      // disposes the wrapper only when one of those steps threw.
      err = true;
      }
      finally
      {
        if (err == false)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Forwards donothing straight to the vtkPointPlacer constructor, and this body creates no
    /// native object.
    /// </summary>
    public vtkBoundedPlanePointPlacer(bool donothing): base (donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer and passes bConst to the base unchanged; NewInstance and
    /// SafeDownCast both build wrappers through this constructor with false.
    /// </summary>
    public vtkBoundedPlanePointPlacer(IntPtr native, bool bConst) : base (native, bConst)
    {
    }


    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
        }
        finally
        {
          // The empty try leaves base.Dispose(true) as the only cleanup, and placing it in finally
          // keeps it running if the try block ever throws.
          base.Dispose(true);
        }
      }
      else
        base.Dispose(false);

    }

  }
}
