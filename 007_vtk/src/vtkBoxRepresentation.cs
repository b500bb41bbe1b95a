/*
 * Wraps a native box representation for .NET and forwards each call through Module1. Every
 * instance method casts m_instance to the box-representation type and throws ApplicationException
 * on IntPtr.Zero before the native call. GetPlanes and GetPolyData take caller-created vtkPlanes
 * or vtkPolyData wrappers and pass their native pointers along with this one. The outline-wire and
 * handle methods either pass an int flag or call separate On and Off entry points, and
 * SetInteractionState passes an integer state through unchanged. Construction and disposal match
 * the other wrappers and leave cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkBoxRepresentation : vtkWidgetRepresentation
  {
    public  new string GetClassName()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.GetClassName(vtkobjectvtkcast);
      return Marshal.PtrToStringAnsi(ret);
    }

    public vtkBoxRepresentation NewInstance()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  new IntPtr(Module1.vtkBoxRepresentationNewInstance(vtkobjectvtkcast));
      return new vtkBoxRepresentation(ret, false);
    }

    public new static  vtkBoxRepresentation SafeDownCast(vtkObject o)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkObjectvtkcast(o.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.vtkBoxRepresentationvtkcast(vtkobjectvtkcast);
      return new vtkBoxRepresentation(ret, false);
    }

    public void GetPlanes(vtkPlanes planes)
    {
      // The caller must create planes beforehand; its pointer is cast and checked before this
      // representation's pointer, and the method returns nothing.
      IntPtr vtkobjectvtkcast =   Module1.vtkPlanesvtkcast(planes.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr xxx1 =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (xxx1 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.GetPlanes(xxx1 , vtkobjectvtkcast) ;
    }

    public void GetPolyData(vtkPolyData pd)
    {
      // As in GetPlanes, pd is cast to vtkPolyData and checked first, then both pointers go to the
      // native call, with this representation first.
      IntPtr vtkobjectvtkcast =   Module1.vtkPolyDatavtkcast(pd.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr xxx1 =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (xxx1 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.GetPolyData(xxx1 , vtkobjectvtkcast) ;
    }

    public void SetOutlineFaceWires(int arg0)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       // arg0 goes to native code as a raw int, without being clamped or converted to a bool here.
       Module1.SetOutlineFaceWires(vtkobjectvtkcast , arg0) ;
    }

    public void OutlineFaceWiresOn()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       // Takes no value; the native entry point itself decides what to store.
       Module1.OutlineFaceWiresOn(vtkobjectvtkcast )   ;
    }

    public void OutlineFaceWiresOff()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.OutlineFaceWiresOff(vtkobjectvtkcast )   ;
    }

    public void SetOutlineCursorWires(int arg0)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       // Like SetOutlineFaceWires, this passes arg0 through unchanged with no check in managed
       // code.
       Module1.SetOutlineCursorWires(vtkobjectvtkcast , arg0) ;
    }

    public void OutlineCursorWiresOn()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.OutlineCursorWiresOn(vtkobjectvtkcast )   ;
    }

    public void OutlineCursorWiresOff()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.OutlineCursorWiresOff(vtkobjectvtkcast )   ;
    }

    public void HandlesOn()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       // HandlesOn and HandlesOff are separate native calls that take only the representation
       // pointer.
       Module1.HandlesOn(vtkobjectvtkcast )   ;
    }

    public void HandlesOff()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.HandlesOff(vtkobjectvtkcast )   ;
    }

    public void SetInteractionState(int state)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBoxRepresentationvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       // state reaches native code unchanged, and no range check is made on it here.
       Module1.SetInteractionState(vtkobjectvtkcast , state) ;
    }

    public vtkBoxRepresentation(): base (false)
    {
      bool err = false;
      try
      {
      IntPtr ret = new IntPtr(Module1.vtkBoxRepresentationnew());
      base.SetNativePointer(ret);
      // err becomes true only after the new native pointer is stored, so a throw from
      // vtkBoxRepresentationnew or SetNativePointer leads to base.Dispose(true) in finally.
      err = true;
      }
      finally
      {
        if (err == false)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// donothing goes straight to the base constructor; no native object is made in this body.
    /// </summary>
    public vtkBoxRepresentation(bool donothing): base (donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer, the route NewInstance and SafeDownCast take with bConst
    /// false.
    /// </summary>
    public vtkBoxRepresentation(IntPtr native, bool bConst) : base (native, bConst)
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
          // base.Dispose(true) sits in finally so it still runs if the try block throws.
          base.Dispose(true);
        }
      }
      else
        base.Dispose(false);

    }

  }
}
