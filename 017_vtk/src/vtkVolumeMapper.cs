/*
 * Wraps a native volume mapper so managed code can read its image input and choose a blend mode
 * and a cropping region preset. All state, including the current input and the chosen mode and
 * preset, lives in the native object behind m_instance, and this class stores none of it in
 * managed fields. Each method downcasts that pointer to the mapper type, throws
 * ApplicationException on failure, then makes one native call. The blend and cropping setters take
 * no arguments, so each one chooses a fixed option.
 */
namespace vtk
{
  public class vtkVolumeMapper : vtkAbstractVolumeMapper
  {
    public unsafe string GetClassName()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The class name pointer is read as null-terminated ANSI text.
       sbyte* vtkresult =
          global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(vtkmanresult);
    }

    public unsafe vtkVolumeMapper NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The pointer to the new instance is wrapped in a new managed mapper.
       global::vtkVolumeMapper* vtkresult =
          global::Module1.vtkVolumeMapper_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkVolumeMapper(vtkmanresult, false);
    }

    public unsafe vtkImageData GetInput()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The input pointer is wrapped afresh on every call, so two calls give different
       // vtkImageData wrapper objects even for the same native input.
       global::vtkImageData* vtkresult =
          global::Module1.vtkVolumeMapper_GetInput(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkImageData(vtkmanresult, false);
    }

    /// <summary>
    /// Here and in the next two setters, the mode is chosen only by which method is called; none of
    /// them takes an argument or returns a value.
    /// </summary>
    public unsafe void SetBlendModeToComposite()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetBlendModeToComposite(vtkout);
    }

    /// <summary>
    /// Like the composite setter, this one changes only native state and keeps no managed record of
    /// the choice.
    /// </summary>
    public unsafe void SetBlendModeToMaximumIntensity()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetBlendModeToMaximumIntensity(vtkout);
    }

    /// <summary>
    /// The third blend setter follows the same single-call pattern, with the same downcast check
    /// beforehand.
    /// </summary>
    public unsafe void SetBlendModeToMinimumIntensity()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetBlendModeToMinimumIntensity(vtkout);
    }

    /// <summary>
    /// The five cropping setters share one shape: check the pointer, then call one native preset
    /// function with no further arguments.
    /// </summary>
    public unsafe void SetCroppingRegionFlagsToSubVolume()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetCroppingRegionFlagsToSubVolume(vtkout);
    }

    public unsafe void SetCroppingRegionFlagsToFence()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetCroppingRegionFlagsToFence(vtkout);
    }

    /// <summary>
    /// The inverted variants are separate native calls, so each preset can be picked by name alone.
    /// </summary>
    public unsafe void SetCroppingRegionFlagsToInvertedFence()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetCroppingRegionFlagsToInvertedFence(vtkout);
    }

    public unsafe void SetCroppingRegionFlagsToCross()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetCroppingRegionFlagsToCross(vtkout);
    }

    /// <summary>
    /// Like the other presets, this one reports no result; the native mapper's state is the only
    /// record of the choice.
    /// </summary>
    public unsafe void SetCroppingRegionFlagsToInvertedCross()
    {
       System.IntPtr op = this.m_instance;
       global::vtkVolumeMapper* vtkout =
          global::Module1.vtkVolumeMapper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkVolumeMapper_SetCroppingRegionFlagsToInvertedCross(vtkout);
    }

    public unsafe vtkVolumeMapper() : base(false)
    {
       // Native creation comes first, and its pointer is stored before the flag is set, so any
       // exception in between disposes this wrapper in finally.
       bool success = false;
       try
       {
          System.IntPtr vtkresult =
             new System.IntPtr((void*)global::Module1.vtkVolumeMapper_New());
          base.SetNativePointer(vtkresult);
          success = true;
       }
       finally
       {
          if (!success)
          {
             base.Dispose(true);
          }
       }
    }

    public vtkVolumeMapper([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkVolumeMapper(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// OnDisposing is private and takes no arguments, so only this class's Dispose can run it.
    /// </summary>
    private void OnDisposing()
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // On the disposing path, OnDisposing runs inside try, so the base disposal in finally
       // happens even if it throws.
       if (disposing) {
          try {
		OnDisposing();
          } finally {
             base.Dispose(true);
          }
       } else {
          base.Dispose(false);
       }
    }
  }
}
