/*
 * Wraps a native slider representation so managed code can set its current, minimum and maximum
 * values as doubles. Each setter downcasts m_instance to the native slider type, throws
 * ApplicationException if the result is zero, and forwards the value. No managed check relates the
 * three values, so SetMinimumValue(10) followed by SetMaximumValue(5) is passed through exactly as
 * given.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{

  public partial class vtkSliderRepresentation : vtkWidgetRepresentation 
  {
    public new string GetClassName ()
    {
      IntPtr o = vtkSliderRepresentation_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retStr = vtkSliderRepresentation_GetClassName_02(o);
      return Marshal.PtrToStringAnsi(retStr);
    }

    public new vtkSliderRepresentation NewInstance ()
    {
      IntPtr o = vtkSliderRepresentation_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkSliderRepresentation_MC_NewInstance_01(o);
      vtkSliderRepresentation retObject = new vtkSliderRepresentation(retVal, false);
      return retObject;
    }



    /// <summary>
    /// The double goes to native code unchanged; this method does not compare it against the
    /// minimum or maximum.
    /// </summary>
    public void SetValue (double value)
    {
      IntPtr o0 = vtkSliderRepresentation_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkSliderRepresentation_SetValue_02(o0, value);
    }

    public void SetMinimumValue (double value)
    {
      IntPtr o0 = vtkSliderRepresentation_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkSliderRepresentation_SetMinimumValue_03(o0, value);
    }

    public void SetMaximumValue (double value)
    {
      IntPtr o0 = vtkSliderRepresentation_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkSliderRepresentation_SetMaximumValue_04(o0, value);
    }

    /// <summary>
    /// Chains to the base with false, then creates and stores the native object; any exception
    /// disposes the base with true and is rethrown.
    /// </summary>
    public vtkSliderRepresentation () : base(false)
    {
      bool error = false;
      try
      {
        IntPtr ret_ = vtkSliderRepresentation_MC_NewInstance_02();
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


    public vtkSliderRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkSliderRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst)
    {
      
    }



    /// <summary>
    /// Empty body; Dispose(true) calls it inside try, so base.Dispose(true) still runs in finally
    /// if code added here throws.
    /// </summary>
    private void Cleanup()
    {
    }

    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
    {
      if (A_0) {
        try {
          Cleanup();
        } finally {
          base.Dispose(true);
        }

      } else {
        base.Dispose(false);
      }

    }
  }
}
