/*
 * Bridges a native continuous-value widget to managed code, with a representation setter and a
 * double value getter and setter. Each method converts m_instance to this native type, throws
 * ApplicationException if that gives zero, and passes its arguments on unchanged. No range check
 * or clamping happens on the managed side, so SetValue forwards any double, including NaN or
 * infinity. Construction and disposal follow the base class pattern.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{

  public partial class vtkContinuousValueWidget : vtkAbstractWidget 
  {
    public new string GetClassName ()
    {
      IntPtr o = vtkContinuousValueWidget_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retStr = vtkContinuousValueWidget_GetClassName_02(o);
      return Marshal.PtrToStringAnsi(retStr);
    }

    public new vtkContinuousValueWidget NewInstance ()
    {
      IntPtr o = vtkContinuousValueWidget_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Asks the native object for a new instance of its own type and wraps it in a separate
      // managed object.
      IntPtr retVal = vtkContinuousValueWidget_MC_NewInstance_01(o);
      vtkContinuousValueWidget retObject = new vtkContinuousValueWidget(retVal, false);
      return retObject;
    }


    public void SetRepresentation (vtkContinuousValueWidgetRepresentation r)
    {

      // A null r throws NullReferenceException at GetNativePointer; a representation of another
      // native type throws ApplicationException before the widget is resolved.
      IntPtr arg_r_vtkContinuousValueWidgetRepresentation = vtkContinuousValueWidgetRepresentation_MC_Downcast_0(r.GetNativePointer());
      if (arg_r_vtkContinuousValueWidgetRepresentation == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      {
        IntPtr o0 = vtkContinuousValueWidget_MC_Downcast_0(m_instance);
        if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
        vtkContinuousValueWidget_SetRepresentation_02(o0, arg_r_vtkContinuousValueWidgetRepresentation);
      }
    }


    public double GetValue ()
    {
      IntPtr o0 = vtkContinuousValueWidget_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return vtkContinuousValueWidget_GetValue_03(o0);
    }

    public void SetValue (double v)
    {
      IntPtr o0 = vtkContinuousValueWidget_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Whatever is stored for v is decided by the native call, not here; read it back with
      // GetValue to see the stored result.
      vtkContinuousValueWidget_SetValue_04(o0, v);
    }

    /// <summary>
    /// Chains to the base with false, then creates the native object and stores it; a throw in
    /// either step disposes the base with true and rethrows.
    /// </summary>
    public vtkContinuousValueWidget () : base(false)
    {
      bool error = false;
      try
      {
        IntPtr ret_ = vtkContinuousValueWidget_MC_NewInstance_02();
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


    public vtkContinuousValueWidget([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkContinuousValueWidget(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst)
    {
      
    }



    private void Cleanup()
    {
    }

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
