/*
 * Exposes the display switches of a native 3D point handle representation to managed code: an
 * outline flag, shadow flags for X, Y and Z, combined all-on and all-off calls, and the normal and
 * selected vtkProperty objects. Flags travel as int, each with a setter, a getter and an On/Off
 * pair, and every call downcasts m_instance to this native type first, throwing
 * ApplicationException on zero. The members hide base members of the same name with new, so the
 * static type of the reference decides which one runs. Disposal runs Cleanup before the base
 * disposes.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{

  public partial class vtkPointHandleRepresentation3D : vtkHandleRepresentation 
  {
    public new string GetClassName ()
    {
      IntPtr o = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retStr = vtkPointHandleRepresentation3D_GetClassName_02(o);
      return Marshal.PtrToStringAnsi(retStr);
    }

    public new vtkPointHandleRepresentation3D NewInstance ()
    {
      IntPtr o = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkPointHandleRepresentation3D_MC_NewInstance_01(o);
      vtkPointHandleRepresentation3D retObject = new vtkPointHandleRepresentation3D(retVal, false);
      return retObject;
    }

    public static new vtkPointHandleRepresentation3D SafeDownCast (vtkObject o)
    {
      // A null o throws NullReferenceException at GetNativePointer before any native call; a
      // pointer that fails the generic downcast throws ApplicationException.
      IntPtr o0 = vtkObject_SafeDownCast_02(o.GetNativePointer());
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr retVal = vtkPointHandleRepresentation3D_MC_Downcast_0(o0);
      vtkPointHandleRepresentation3D retObject = new vtkPointHandleRepresentation3D(retVal, false);
      return retObject;
    }

    /// <summary>
    /// The int is forwarded unchanged, with no managed check that limits it to 0 or 1, so any value
    /// reaches the native setter and GetOutline returns whatever the native side keeps.
    /// </summary>
    public new void SetOutline (int o)
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_SetOutline_02(o0, o);
    }

    public new int GetOutline ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return vtkPointHandleRepresentation3D_GetOutline_03(o0);
    }

    /// <summary>
    /// OutlineOn and OutlineOff each call their own native entry point rather than calling
    /// SetOutline with 1 or 0, so the managed side does not choose the number they store.
    /// </summary>
    public new void OutlineOn ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_OutlineOn_04(o0);
    }

    public new void OutlineOff ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_OutlineOff_05(o0);
    }

    /// <summary>
    /// The X, Y and Z shadow members repeat the outline pattern: set, get, on and off, each with
    /// its own native entry point; only the flag name and numeric suffix differ.
    /// </summary>
    public new void SetXShadows (int o)
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_SetXShadows_06(o0, o);
    }

    public new int GetXShadows ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return vtkPointHandleRepresentation3D_GetXShadows_07(o0);
    }

    public new void XShadowsOn ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_XShadowsOn_08(o0);
    }

    public new void XShadowsOff ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_XShadowsOff_09(o0);
    }

    /// <summary>
    /// As with X, the int for Y is passed through unchecked, so for example SetYShadows(5) reaches
    /// native code as 5.
    /// </summary>
    public new void SetYShadows (int o)
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_SetYShadows_010(o0, o);
    }

    public new int GetYShadows ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return vtkPointHandleRepresentation3D_GetYShadows_011(o0);
    }

    public new void YShadowsOn ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_YShadowsOn_012(o0);
    }

    public new void YShadowsOff ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_YShadowsOff_013(o0);
    }

    /// <summary>
    /// The Z group works the same way; reading a flag back uses GetZShadows, which returns the
    /// native value as an int.
    /// </summary>
    public new void SetZShadows (int o)
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_SetZShadows_014(o0, o);
    }

    public new int GetZShadows ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return vtkPointHandleRepresentation3D_GetZShadows_015(o0);
    }

    public new void ZShadowsOn ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_ZShadowsOn_016(o0);
    }

    public new void ZShadowsOff ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_ZShadowsOff_017(o0);
    }

    /// <summary>
    /// AllOn and AllOff are single native calls. They do not go through the managed XShadowsOn,
    /// OutlineOn or similar methods, so changes made to those wrappers do not affect them.
    /// </summary>
    public new void AllOn ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_AllOn_018(o0);
    }

    public new void AllOff ()
    {
      IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
      if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      vtkPointHandleRepresentation3D_AllOff_019(o0);
    }

    /// <summary>
    /// The property is resolved to a native vtkProperty before the handle pointer, so a wrongly
    /// typed argument fails first; a null arg0 throws NullReferenceException.
    /// </summary>
    public new void SetProperty (vtkProperty arg0)
    {
      IntPtr arg_arg0_vtkProperty = vtkProperty_MC_Downcast_0(arg0.GetNativePointer());
      if (arg_arg0_vtkProperty == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      {
        IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
        if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
        vtkPointHandleRepresentation3D_SetProperty_020(o0, arg_arg0_vtkProperty);
      }
    }

    /// <summary>
    /// Follows the same path as SetProperty but targets the selected-state property; nothing here
    /// prevents passing the same vtkProperty to both.
    /// </summary>
    public new void SetSelectedProperty (vtkProperty arg0)
    {
      IntPtr arg_arg0_vtkProperty = vtkProperty_MC_Downcast_0(arg0.GetNativePointer());
      if (arg_arg0_vtkProperty == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      {
        IntPtr o0 = vtkPointHandleRepresentation3D_MC_Downcast_0(m_instance);
        if (o0 == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
        vtkPointHandleRepresentation3D_SetSelectedProperty_021(o0, arg_arg0_vtkProperty);
      }
    }

    /// <summary>
    /// Chains to the base with false, creates the native handle and stores it; if creation or
    /// storing throws, the base is disposed with true before the exception is rethrown.
    /// </summary>
    public vtkPointHandleRepresentation3D () : base(false)
    {
      bool error = false;
      try
      {
        IntPtr ret_ = vtkPointHandleRepresentation3D_MC_NewInstance_02();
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


    public vtkPointHandleRepresentation3D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkPointHandleRepresentation3D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst)
    {
      
    }



    /// <summary>
    /// Empty body, called from Dispose(true); code added here runs before base.Dispose(true).
    /// </summary>
    private void Cleanup()
    {
    }

    /// <summary>
    /// Cleanup runs inside try, so base.Dispose(true) in finally still runs if Cleanup throws; with
    /// false, Cleanup is skipped and only base.Dispose(false) runs.
    /// </summary>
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
