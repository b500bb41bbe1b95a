/*
 * Exposes a native centered slider representation to managed code. Every accessor downcasts
 * m_instance to this native type, throws ApplicationException on a zero pointer, and calls a
 * single native function. The two coordinate getters wrap the returned native pointers as
 * vtkCoordinate objects. Construction creates the native object and stores it through
 * SetNativePointer, and disposal is handed to the base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{

  public partial class vtkCenteredSliderRepresentation : vtkSliderRepresentation 
  {
    public new string GetClassName ()
    {
      IntPtr o = vtkCenteredSliderRepresentation_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retStr = vtkCenteredSliderRepresentation_GetClassName_02(o);
      return Marshal.PtrToStringAnsi(retStr);
    }

    public new vtkCenteredSliderRepresentation NewInstance ()
    {
      IntPtr o = vtkCenteredSliderRepresentation_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCenteredSliderRepresentation_MC_NewInstance_01(o);
      vtkCenteredSliderRepresentation retObject = new vtkCenteredSliderRepresentation(retVal, false);
      return retObject;
    }

    public static new vtkCenteredSliderRepresentation SafeDownCast (vtkObject o)
    {
      // A null o throws NullReferenceException here; a non-null object whose pointer fails the
      // generic downcast throws ApplicationException.
      IntPtr o0 = vtkObject_SafeDownCast_02(o.GetNativePointer());
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCenteredSliderRepresentation_MC_Downcast_0(o0);
      vtkCenteredSliderRepresentation retObject = new vtkCenteredSliderRepresentation(retVal, false);
      return retObject;
    }


    public vtkCoordinate GetPoint1Coordinate ()
    {
      IntPtr o0 = vtkCenteredSliderRepresentation_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Each call builds a new vtkCoordinate wrapper, so two calls give two distinct managed
      // objects even if the native pointer is the same; reference equality between them is
      // therefore false.
      IntPtr retVal = vtkCenteredSliderRepresentation_GetPoint1Coordinate_02(o0);
      vtkCoordinate retObject = new vtkCoordinate(retVal, false);
      return retObject;
    }

    public vtkCoordinate GetPoint2Coordinate ()
    {
      IntPtr o0 = vtkCenteredSliderRepresentation_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkCenteredSliderRepresentation_GetPoint2Coordinate_03(o0);
      vtkCoordinate retObject = new vtkCoordinate(retVal, false);
      return retObject;
    }

    /// <summary>
    /// If creating or storing the native object throws, the finally block disposes the base with
    /// true before the exception propagates, so the base can release whatever it had set up.
    /// </summary>
    public vtkCenteredSliderRepresentation () : base(false)
    {
      bool error = false;
      try
      {
        IntPtr ret_ = vtkCenteredSliderRepresentation_MC_NewInstance_02();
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


    public vtkCenteredSliderRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkCenteredSliderRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst)
    {
      
    }



    private void Cleanup()
    {
    }

    /// <summary>
    /// The true branch puts base.Dispose(true) in a finally even though the try block is empty, so
    /// anything later placed in the try cannot skip base disposal by throwing.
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
