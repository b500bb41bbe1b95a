/*
 * Wraps a native VTK volume prop, exposing its mapper, its volume property, an update call and its
 * per-axis bounds. Each member down-casts m_instance to a native vtkVolume through VTKcsPINVOKE
 * and throws ApplicationException on a null cast before forwarding. Setters check their argument's
 * native type first and then this object. Bound getters return native doubles directly, while
 * GetProperty wraps the returned pointer as a new vtkVolumeProperty. Placement and geometric
 * queries come from vtkProp3D.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Inherits position, rotation and range queries from vtkProp3D and adds only volume-specific
  /// wrappers.
  /// </summary>
  public class vtkVolume : vtkProp3D
  {
    public new unsafe string GetClassName ()
    {
      global::vtkVolume* this_ptr1;
      IntPtr local_val0;
      sbyte* ret_ptr0;
      
      local_val0 = this.m_instance;
      // Confirms that the wrapped native object really is a vtkVolume before any native call.
      this_ptr1 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      ret_ptr0 = VTKcsPINVOKE.vtkObjectBase_GetClassName((global::vtkObjectBase*)(this_ptr1));
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // Converts the native ANSI class-name string into a managed copy.
      return Marshal.PtrToStringAnsi(result);
    }

    public new unsafe vtkVolume NewInstance ()
    {
      global::vtkVolume* this_ptr1;
      IntPtr local_val0;
      global::vtkVolume* ret_ptr0;

      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      ret_ptr0 = VTKcsPINVOKE.vtkVolume_NewInstance(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // The returned pointer is wrapped as a vtkVolume with bConst false.
      return new vtkVolume(result, false);
    }

    public static unsafe new vtkVolume SafeDownCast (vtkObject o)
    {
      global::vtkObject* other_ptr0;
      IntPtr local_val0;
      global::vtkVolume* ret_ptr0;
      IntPtr result;
      
      local_val0 = o.GetNativePointer();
      // The input must be a native vtkObject, or this method throws before the vtkVolume cast is
      // tried.
      other_ptr0 = VTKcsPINVOKE.vtkObject_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (other_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      ret_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(other_ptr0));
      result = new IntPtr((void*)ret_ptr0);
      return new vtkVolume(result, false);
    }

    public unsafe void SetMapper (vtkAbstractVolumeMapper mapper)
    {
      global::vtkVolume* this_ptr1;
      global::vtkAbstractVolumeMapper* arg0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = mapper.GetNativePointer();
      // The mapper is validated as a native vtkAbstractVolumeMapper before the volume itself is
      // checked.
      arg0 = VTKcsPINVOKE.vtkAbstractVolumeMapper_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The volume receives the confirmed mapper pointer; which mapper types work is up to native
      // code.
      VTKcsPINVOKE.vtkVolume_SetMapper(this_ptr1,arg0);
    }

    public unsafe void SetProperty (vtkVolumeProperty property)
    {
      global::vtkVolume* this_ptr1;
      global::vtkVolumeProperty* arg0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = property.GetNativePointer();
      // The argument is checked as a vtkVolumeProperty, which differs from the vtkProperty type
      // used by vtkActor.SetProperty.
      arg0 = VTKcsPINVOKE.vtkVolumeProperty_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Stores the property on the native volume once both pointers pass their checks.
      VTKcsPINVOKE.vtkVolume_SetProperty(this_ptr1,arg0);
    }

    public unsafe vtkVolumeProperty GetProperty ()
    {
      global::vtkVolume* this_ptr1;
      IntPtr local_val0;
      global::vtkVolumeProperty* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      ret_ptr0 = VTKcsPINVOKE.vtkVolume_GetProperty(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // The wrapper refers to the native property object, so changes made through it affect this
      // volume.
      return new vtkVolumeProperty(result, false);
    }

    public unsafe void Update ()
    {
      global::vtkVolume* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // No arguments or result; it forwards straight to vtkVolume_Update once the cast succeeds.
      VTKcsPINVOKE.vtkVolume_Update(this_ptr0);
    }

    public unsafe double GetMinXBound ()
    {
      global::vtkVolume* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Each bound getter returns one native double; the six getters give min and max along X, Y
      // and Z.
      return VTKcsPINVOKE.vtkVolume_GetMinXBound(this_ptr0);
    }

    public unsafe double GetMaxXBound ()
    {
      global::vtkVolume* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Same check-then-forward pattern as GetMinXBound, for the upper X bound.
      return VTKcsPINVOKE.vtkVolume_GetMaxXBound(this_ptr0);
    }

    public unsafe double GetMinYBound ()
    {
      global::vtkVolume* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Lower Y bound, read straight from native code.
      return VTKcsPINVOKE.vtkVolume_GetMinYBound(this_ptr0);
    }

    public unsafe double GetMaxYBound ()
    {
      global::vtkVolume* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Upper Y bound, read straight from native code.
      return VTKcsPINVOKE.vtkVolume_GetMaxYBound(this_ptr0);
    }

    public unsafe double GetMinZBound ()
    {
      global::vtkVolume* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Lower Z bound, read straight from native code.
      return VTKcsPINVOKE.vtkVolume_GetMinZBound(this_ptr0);
    }

    public unsafe double GetMaxZBound ()
    {
      global::vtkVolume* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkVolume_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Upper Z bound; with GetMinZBound it gives the volume's extent along Z.
      return VTKcsPINVOKE.vtkVolume_GetMaxZBound(this_ptr0);
    }
    /// <summary>
    /// Creates a new native vtkVolume after base(false) has run, and stores it through
    /// SetNativePointer.
    /// </summary>
    public unsafe vtkVolume() : base(false)
    {
      bool SuppressDispose0;
      global::vtkVolume* ret_ptr0;
      IntPtr result;
      
      SuppressDispose0 = false;
      try
      {
        ret_ptr0 = VTKcsPINVOKE.new_vtkVolume();
        result = new IntPtr((void*)ret_ptr0);
        this.SetNativePointer(result);
        SuppressDispose0 = true;
      }
      finally
      {
        if (!SuppressDispose0)
        {
          // Reached only when creation or storage threw, so the base is disposed before the
          // exception leaves the constructor.
          base.Dispose(true);
        }
      }
    }

    public vtkVolume([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer; NewInstance and SafeDownCast build their results this
    /// way.
    /// </summary>
    public vtkVolume (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
        base(native,bConst)
    {
    }

    private void Destructor ()
    {
    }

    /// <summary>
    /// A true argument runs Destructor and then base.Dispose(true); only a false argument calls
    /// base.Dispose(false).
    /// </summary>
    protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool a)
    {
      if (a)
      {
        try
        {
          Destructor();
          return;
        }
        finally
        {
          base.Dispose(true);
        }
      }
      base.Dispose(false);
    }
  }
}
