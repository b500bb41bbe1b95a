/*
 * Wraps a native border widget for .NET and forwards its calls through Module1. Every instance
 * method follows the same steps: convert m_instance to the widget type, throw ApplicationException
 * on IntPtr.Zero, then invoke the native function. SetRepresentation links this widget to a
 * vtkBorderRepresentation wrapper by passing both converted native pointers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkBorderWidget : vtkAbstractWidget
  {
    public new string GetClassName()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderWidgetvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.GetClassName(vtkobjectvtkcast);
      return Marshal.PtrToStringAnsi(ret);
    }

    public vtkBorderWidget NewInstance()
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderWidgetvtkcast(m_instance)  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  new IntPtr(Module1.vtkBorderWidgetNewInstance(vtkobjectvtkcast));
      return new vtkBorderWidget(ret, false);
    }

    public new static  vtkBorderWidget SafeDownCast(vtkObject o)
    {
      IntPtr vtkobjectvtkcast =   Module1.vtkObjectvtkcast(o.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret =  Module1.vtkBorderWidgetvtkcast(vtkobjectvtkcast);
      return new vtkBorderWidget(ret, false);
    }

    public void SetRepresentation(vtkBorderRepresentation r)
    {
      // The argument is converted and checked before this instance, so a representation that fails
      // its cast throws before the widget pointer is cast, and a null r throws
      // NullReferenceException at GetNativePointer.
      IntPtr vtkobjectvtkcast =   Module1.vtkBorderRepresentationvtkcast(r.GetNativePointer())  ;
      if (vtkobjectvtkcast == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr xxx1 =   Module1.vtkBorderWidgetvtkcast(m_instance)  ;
      if (xxx1 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The widget pointer goes first and the representation pointer second.
      Module1.SetRepresentation(xxx1 , vtkobjectvtkcast) ;
    }

    public vtkBorderWidget(): base (false)
    {
      bool err = false;
      try
      {
      IntPtr ret = new IntPtr(Module1.vtkBorderWidgetnew());
      base.SetNativePointer(ret);
      // Set only after the native object exists and is stored, so finally disposes only when one
      // of those two steps threw.
      err = true;
      }
      finally
      {
        if (err == false)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Passes donothing straight to the base constructor; this body creates no native object.
    /// </summary>
    public vtkBorderWidget(bool donothing): base (donothing)
    {
    }

    public vtkBorderWidget(IntPtr native, bool bConst) : base (native, bConst)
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
          // base.Dispose(true) runs in finally, so it still runs even if code is later added to
          // the try block and that code throws.
          base.Dispose(true);
        }
      }
      else
        base.Dispose(false);

    }

  }
}
