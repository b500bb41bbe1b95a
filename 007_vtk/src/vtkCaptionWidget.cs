/*
 * Wraps a native caption widget for managed callers. Each instance method first downcasts the
 * stored pointer m_instance to the caption widget type, throws ApplicationException if that gives
 * zero, and then forwards to one native entry point. Native objects that come back are wrapped in
 * a new managed object built with the (IntPtr, bool) constructor and false, so every call yields a
 * fresh wrapper rather than a reused one. The parameterless constructor creates the native object
 * and stores its pointer, and Dispose passes all release work to the base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{

  public partial class vtkCaptionWidget : vtkBorderWidget 
  {
    public new string GetClassName ()
    {
      // The downcast is repeated on every call, so a wrapper whose pointer does not resolve to
      // this native type fails here each time with the same exception.
      IntPtr o = vtkCaptionWidget_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retStr = vtkCaptionWidget_GetClassName_02(o);
      // The native string is copied into a managed string as ANSI text; the shown code does not
      // free the returned pointer.
      return Marshal.PtrToStringAnsi(retStr);
    }

    public new vtkCaptionWidget NewInstance ()
    {
      IntPtr o = vtkCaptionWidget_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCaptionWidget_MC_NewInstance_01(o);
      vtkCaptionWidget retObject = new vtkCaptionWidget(retVal, false);
      return retObject;
    }

    public static new vtkCaptionWidget SafeDownCast (vtkObject o)
    {
      // A null o throws NullReferenceException at GetNativePointer before any native call; the
      // generic object downcast runs first, then the caption-widget downcast is applied to its
      // result.
      IntPtr o0 = vtkObject_SafeDownCast_02(o.GetNativePointer());
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCaptionWidget_MC_Downcast_0(o0);
      vtkCaptionWidget retObject = new vtkCaptionWidget(retVal, false);
      return retObject;
    }


    public new void SetRepresentation (vtkCaptionRepresentation r)
    {

      // The argument is resolved before this widget, so a representation of the wrong native type
      // is rejected before the widget pointer is touched.
      IntPtr arg_r_vtkCaptionRepresentation = vtkCaptionRepresentation_MC_Downcast_0(r.GetNativePointer());
      if (arg_r_vtkCaptionRepresentation == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      {
        IntPtr o0 = vtkCaptionWidget_MC_Downcast_0(m_instance);
        if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
        vtkCaptionWidget_SetRepresentation_02(o0, arg_r_vtkCaptionRepresentation);
      }
    }

    public void SetCaptionActor2D (vtkCaptionActor2D capActor)
    {

      IntPtr arg_capActor_vtkCaptionActor2D = vtkCaptionActor2D_MC_Downcast_0(capActor.GetNativePointer());
      if (arg_capActor_vtkCaptionActor2D == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      {
        IntPtr o0 = vtkCaptionWidget_MC_Downcast_0(m_instance);
        if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
        vtkCaptionWidget_SetCaptionActor2D_03(o0, arg_capActor_vtkCaptionActor2D);
      }
    }

    public vtkCaptionActor2D GetCaptionActor2D ()
    {
      IntPtr o0 = vtkCaptionWidget_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCaptionWidget_GetCaptionActor2D_04(o0);
      vtkCaptionActor2D retObject = new vtkCaptionActor2D(retVal, false);
      return retObject;
    }

    /// <summary>
    /// Chains to the base with false, then creates the native object and stores it; if either step
    /// throws, the base is disposed with true and then the exception is rethrown unchanged.
    /// </summary>
    public vtkCaptionWidget () : base(false)
    {
      bool error = false;
      try
      {
        IntPtr ret_ = vtkCaptionWidget_MC_NewInstance_02();
        this.SetNativePointer(ret_);
      }
      catch (Exception)
      {
        error = true;
        throw;
      }
      finally
      {
        if (error)
        {
          base.Dispose (true);
        }
      }
    }


    public vtkCaptionWidget([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkCaptionWidget(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst)
    {
      
    }



    private void Cleanup()
    {
    }

    /// <summary>
    /// With true, an empty try block runs and base.Dispose(true) follows in finally; with false it
    /// goes straight to base.Dispose(false), and no state of its own is released here.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
    {
      if (A_0) {
        try {
        } finally {
          base.Dispose(true);
        }

      } else {
        base.Dispose(false);
      }

    }
  }
}
