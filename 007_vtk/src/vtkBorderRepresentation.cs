/*
 * Exposes a native border representation object to .NET code by forwarding each call through
 * Module1. Every instance method converts the stored m_instance pointer to the
 * border-representation type, throws ApplicationException when that conversion yields IntPtr.Zero,
 * and only then passes the converted pointer to the matching native function. Construction creates
 * a fresh native object, wraps an existing pointer, or defers to the base class, and disposal
 * hands all cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkBorderRepresentation : vtkWidgetRepresentation
  {
    public  new string GetClassName()
    {
      // The native call receives the cast result, not m_instance itself, and a zero result stops
      // the method before any native function runs.
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderRepresentationvtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.GetClassName(vtkobjectvtkcast);
      // The returned pointer is read as a null-terminated ANSI string and copied into a managed
      // string.
      return Marshal.PtrToStringAnsi(ret);
    }

    public vtkBorderRepresentation NewInstance()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderRepresentationvtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  new IntPtr(Module1.vtkBorderRepresentationNewInstance(vtkobjectvtkcast));
      // The new native pointer is wrapped with bConst set to false, the same flag SafeDownCast
      // uses.
      return new vtkBorderRepresentation(ret, false);
    }

    public new static  vtkBorderRepresentation SafeDownCast(vtkObject o)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkObjectvtkcast(o.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.vtkBorderRepresentationvtkcast(vtkobjectvtkcast);
      return new vtkBorderRepresentation(ret, false);
    }

    public void SetShowBorderToOff()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderRepresentationvtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.SetShowBorderToOff(vtkobjectvtkcast )   ;
    }

    public void SetShowBorderToOn()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderRepresentationvtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.SetShowBorderToOn(vtkobjectvtkcast )   ;
    }

    public void SetShowBorderToActive()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderRepresentationvtkcast(base.m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
       Module1.SetShowBorderToActive(vtkobjectvtkcast )   ;
    }

    public vtkBorderRepresentation(): base (false)
    {
      bool err = false;
      try
      {
      IntPtr ret = new IntPtr(Module1.vtkBorderRepresentationnew());
      base.SetNativePointer(ret);
      // err becomes true only after SetNativePointer returns, so the finally block disposes the
      // half-built wrapper only when the native constructor or SetNativePointer threw.
      err = true;
      }
      finally
      {
        if (err == false)
          base.Dispose(true);
      }
    }

    public vtkBorderRepresentation(bool donothing): base (donothing)
    {
    }

    public vtkBorderRepresentation(IntPtr native, bool bConst) : base (native, bConst)
    {
    }


    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        // The try block is empty because this class holds no managed state of its own, and
        // base.Dispose(true) runs in finally either way.
        try
        {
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
