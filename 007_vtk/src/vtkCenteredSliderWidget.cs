/*
 * Lets managed code drive a native centered slider widget: it attaches a slider representation,
 * reads the current value as a double, and creates or casts instances. Each call resolves
 * m_instance to the native widget type first, throws ApplicationException when that gives zero,
 * and then forwards the call. Native objects handed back are wrapped in new managed objects each
 * time.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{

  public partial class vtkCenteredSliderWidget : vtkAbstractWidget 
  {
    public new string GetClassName ()
    {
      IntPtr o = vtkCenteredSliderWidget_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retStr = vtkCenteredSliderWidget_GetClassName_02(o);
      return Marshal.PtrToStringAnsi(retStr);
    }

    public new vtkCenteredSliderWidget NewInstance ()
    {
      IntPtr o = vtkCenteredSliderWidget_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCenteredSliderWidget_MC_NewInstance_01(o);
      vtkCenteredSliderWidget retObject = new vtkCenteredSliderWidget(retVal, false);
      return retObject;
    }

    public static new vtkCenteredSliderWidget SafeDownCast (vtkObject o)
    {
      IntPtr o0 = vtkObject_SafeDownCast_02(o.GetNativePointer());
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCenteredSliderWidget_MC_Downcast_0(o0);
      // A zero from the second, widget-specific downcast is not treated as an error: the method
      // returns null instead of throwing, so callers must check the result for null.
      if (retVal == IntPtr.Zero) return null;
      vtkCenteredSliderWidget retObject = new vtkCenteredSliderWidget(retVal, false);
      return retObject;
    }


    /// <summary>
    /// Accepts any vtkSliderRepresentation. The argument is checked against that native type before
    /// the widget pointer is resolved, so a bad argument fails first, and a null r throws
    /// NullReferenceException.
    /// </summary>
    public void SetRepresentation (vtkSliderRepresentation r)
    {

      IntPtr arg_r_vtkSliderRepresentation = vtkSliderRepresentation_MC_Downcast_0(r.GetNativePointer());
      if (arg_r_vtkSliderRepresentation == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      {
        IntPtr o0 = vtkCenteredSliderWidget_MC_Downcast_0(m_instance);
        if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
        vtkCenteredSliderWidget_SetRepresentation_02(o0, arg_r_vtkSliderRepresentation);
      }
    }


    public double GetValue ()
    {
      IntPtr o0 = vtkCenteredSliderWidget_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The double comes straight from the native call with no caching, so each call reflects the
      // native state at that moment.
      return vtkCenteredSliderWidget_GetValue_03(o0);
    }

    /// <summary>
    /// On any exception during native creation or SetNativePointer, the base is disposed with true
    /// and the exception is rethrown unchanged.
    /// </summary>
    public vtkCenteredSliderWidget () : base(false)
    {
      bool error = false;
      try
      {
        IntPtr ret_ = vtkCenteredSliderWidget_MC_NewInstance_02();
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


    public vtkCenteredSliderWidget([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkCenteredSliderWidget(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst)
    {
      
    }



    private void Cleanup()
    {
    }

    /// <summary>
    /// No managed state is owned at this level, so both branches only forward to the base with the
    /// same flag.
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
