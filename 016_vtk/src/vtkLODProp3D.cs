using System;
using System.Runtime.InteropServices;


namespace vtk
{
    /// <summary>
    ///  
    /// <para>
    ///  
    /// vtkLODProp3D is used to choose between multiple vtkProp3D (and subclasses
    /// that include things like actors, volumes, and assemblies) in order to
    /// advance. The various props have different level of details associated with
    /// them. This is very similar in use to vtkLODActor. However, rather than
    /// only being able to choose an instance of a vtkActor, vtkLODProp3D can
    /// choose from instances such as actors, volumes, and assemblies of actors.
    /// The selection mechanism is based on the relative screen space coverage of
    /// the bounding box of the prop.
    ///  </para>
    ///  
    /// </summary>
    public partial class vtkLODProp3D : vtk.vtkProp3D
    {
        /// <summary>
        ///  
        /// <para>
        ///  
        /// Standard VTK methods.
        ///  </para>
        ///  
        /// </summary>
        public new string GetClassName()
    {
    unsafe
    {
        void *tempReturnValue__ = vtkLODProp3D_GetClassName_110(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue__);
        return Marshal.PtrToStringAnsi(__ret);
    } // end fixed
    } // end GetClassName

        /// <summary>
        ///  
        /// <para>
        ///  
        /// This method is overriden to ensure that only instances of
        /// this exact class are created.
        ///  </para>
        ///  
        /// </summary>
        public new vtkLODProp3D NewInstance()
    {
    unsafe
    {
        void *tempReturnValue__ = vtkLODProp3D_NewInstance_111(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue__);
        return new vtk.vtkLODProp3D(__ret, false);
    } // end fixed
    } // end NewInstance

        /// <summary>
        ///  
        /// <para>
        ///  
        /// This method is overriden to ensure that only instances of
        /// this exact class are created.
        ///  </para>
        ///  
        /// </summary>
        public static new vtkLODProp3D SafeDownCast(vtkObject o)
    {
    unsafe
    {
        // The result is wrapped without a managed check. When VTK's SafeDownCast rejects the type
        // it returns null, and that null is still wrapped.
        void *tempReturnValue = vtkLODProp3D_SafeDownCast_112(new HandleRef(null, vtkObjectBase.getCPtr(o).Handle));
        IntPtr __ret = new IntPtr(tempReturnValue);
        return new vtk.vtkLODProp3D(__ret, false);
    } // end fixed
    } // end SafeDownCast

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a Volume LOD. This object will automatically be setup for rendering
        /// to the screen. An object can have more than one LOD. The integer id
        /// returned can then be used by other methods to return, replace,
        /// disable, or remove a specific LOD. The id can NOT be assumed to be a
        /// contiguous set of positive integers. The time is an estimate of the
        /// time it will take to render this LOD prop3d. Default value is 1.0.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkAbstractVolumeMapper m, double time)
    {
    unsafe
    {
        // Keep the returned id for RemoveLOD, the SetLOD methods, EnableLOD and DisableLOD. Ids
        // are not contiguous, so they cannot be rebuilt from the order of AddLOD calls.
        int tempReturnValue = vtkLODProp3D_AddLOD_114(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a Volume LOD mapper and its Volume Property.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkAbstractVolumeMapper m, vtk.vtkVolumeProperty p, double time)
    {
    unsafe
    {
        // The volume property is attached together with the mapper.
        int tempReturnValue = vtkLODProp3D_AddLOD_115(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), new HandleRef(p, vtkObjectBase.getCPtr(p).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a surface rendering LOD. This object will automatically be setup for rendering
        /// to the screen. An actor can have more than one LOD. The integer id
        /// returned can then be used by other methods to return, replace,
        /// disable, or remove a specific LOD. The id can NOT be assumed to be a
        /// contiguous set of positive integers. The time is an estimate of the
        /// time it will take to render this LOD prop3d. Default value is 1.0.
        /// The record with highest estimated time will be used first. The user is
        /// responsible for insuring that the time estimates are comparable.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkMapper m, double time)
    {
    unsafe
    {
        // time is only compared with the other records of this prop, and the highest is used
        // first. For example, with records added at 2.0 and 0.5, the 2.0 record is used first.
        int tempReturnValue = vtkLODProp3D_AddLOD_116(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a surface rendering LOD and texture.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkMapper m, vtk.vtkTexture t, double time)
    {
    unsafe
    {
        int tempReturnValue = vtkLODProp3D_AddLOD_117(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), new HandleRef(t, vtkObjectBase.getCPtr(t).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a surface rendering LOD, and Property.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkMapper m, vtk.vtkProperty p, double time)
    {
    unsafe
    {
        int tempReturnValue = vtkLODProp3D_AddLOD_118(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), new HandleRef(p, vtkObjectBase.getCPtr(p).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a surface rendering LOD, backface property, and Property.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkMapper m, vtk.vtkProperty p, vtk.vtkProperty back, double time)
    {
    unsafe
    {
        // p and back share a type, so swapping them still compiles and exchanges the front and
        // back face properties.
        int tempReturnValue = vtkLODProp3D_AddLOD_119(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), new HandleRef(p, vtkObjectBase.getCPtr(p).Handle), new HandleRef(back, vtkObjectBase.getCPtr(back).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a surface rendering LOD, texture, and Property.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkMapper m, vtk.vtkProperty p, vtk.vtkTexture t, double time)
    {
    unsafe
    {
        int tempReturnValue = vtkLODProp3D_AddLOD_120(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), new HandleRef(p, vtkObjectBase.getCPtr(p).Handle), new HandleRef(t, vtkObjectBase.getCPtr(t).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add a surface rendering LOD, backface property, texture, and Property.
        /// The record with highest estimated time will be used first.
        /// The user is responsible for insuring that the time estimates are comparable.
        ///  </para>
        ///  
        /// </summary>
        public int AddLOD(vtk.vtkMapper m, vtk.vtkProperty p, vtk.vtkProperty back, vtk.vtkTexture t, double time)
    {
    unsafe
    {
        // Argument order is mapper, front property, back property, texture, then time.
        int tempReturnValue = vtkLODProp3D_AddLOD_121(new HandleRef(this, this.m_instance).Handle, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle), new HandleRef(p, vtkObjectBase.getCPtr(p).Handle), new HandleRef(back, vtkObjectBase.getCPtr(back).Handle), new HandleRef(t, vtkObjectBase.getCPtr(t).Handle), time);
        return tempReturnValue;
    } // end fixed
    } // end AddLOD

        public void RemoveLOD(int id)
    {
    unsafe
    {
        // id must be one returned by AddLOD, because ids are not positions in the list of records.
        vtkLODProp3D_RemoveLOD_123(new HandleRef(this, this.m_instance).Handle, id);
    } // end fixed
    } // end RemoveLOD

        public void SetLODProperty(int id, vtk.vtkVolumeProperty p)
    {
    unsafe
    {
        // Takes a vtkVolumeProperty, matching the volume AddLOD overloads. The vtkProperty
        // overload below matches the surface ones.
        vtkLODProp3D_SetLODProperty_124(new HandleRef(this, this.m_instance).Handle, id, new HandleRef(p, vtkObjectBase.getCPtr(p).Handle));
    } // end fixed
    } // end SetLODProperty

        public void SetLODProperty(int id, vtk.vtkProperty p)
    {
    unsafe
    {
        vtkLODProp3D_SetLODProperty_125(new HandleRef(this, this.m_instance).Handle, id, new HandleRef(p, vtkObjectBase.getCPtr(p).Handle));
    } // end fixed
    } // end SetLODProperty

        public void SetLODMapper(int id, vtk.vtkAbstractVolumeMapper m)
    {
    unsafe
    {
        vtkLODProp3D_SetLODMapper_126(new HandleRef(this, this.m_instance).Handle, id, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle));
    } // end fixed
    } // end SetLODMapper

        public void SetLODMapper(int id, vtk.vtkMapper m)
    {
    unsafe
    {
        vtkLODProp3D_SetLODMapper_127(new HandleRef(this, this.m_instance).Handle, id, new HandleRef(m, vtkObjectBase.getCPtr(m).Handle));
    } // end fixed
    } // end SetLODMapper

        public vtkAbstractMapper3D GetLODMapper(int id)
    {
    unsafe
    {
        void *tempReturnValue = vtkLODProp3D_GetLODMapper_128(new HandleRef(this, this.m_instance).Handle, id);
        IntPtr __ret = new IntPtr(tempReturnValue);
        // The result is always wrapped as vtkAbstractMapper3D, whatever the native mapper's
        // concrete type, and each call makes a new wrapper.
        return new vtk.vtkAbstractMapper3D(__ret, false);
    } // end fixed
    } // end GetLODMapper

        public void SetLODBackfaceProperty(int id, vtk.vtkProperty t)
    {
    unsafe
    {
        vtkLODProp3D_SetLODBackfaceProperty_129(new HandleRef(this, this.m_instance).Handle, id, new HandleRef(t, vtkObjectBase.getCPtr(t).Handle));
    } // end fixed
    } // end SetLODBackfaceProperty

        public void SetLODTexture(int id, vtk.vtkTexture t)
    {
    unsafe
    {
        vtkLODProp3D_SetLODTexture_131(new HandleRef(this, this.m_instance).Handle, id, new HandleRef(t, vtkObjectBase.getCPtr(t).Handle));
    } // end fixed
    } // end SetLODTexture

        public void EnableLOD(int id)
    {
    unsafe
    {
        vtkLODProp3D_EnableLOD_132(new HandleRef(this, this.m_instance).Handle, id);
    } // end fixed
    } // end EnableLOD

        public void DisableLOD(int id)
    {
    unsafe
    {
        vtkLODProp3D_DisableLOD_133(new HandleRef(this, this.m_instance).Handle, id);
    } // end fixed
    } // end DisableLOD

        public int IsLODEnabled(int id)
    {
    unsafe
    {
        // Returns an int rather than a bool, so test it against zero.
        int tempReturnValue = vtkLODProp3D_IsLODEnabled_134(new HandleRef(this, this.m_instance).Handle, id);
        return tempReturnValue;
    } // end fixed
    } // end IsLODEnabled

        public void SetLODLevel(int id, double level)
    {
    unsafe
    {
        vtkLODProp3D_SetLODLevel_135(new HandleRef(this, this.m_instance).Handle, id, level);
    } // end fixed
    } // end SetLODLevel

        public double GetLODLevel(int id)
    {
    unsafe
    {
        double tempReturnValue = vtkLODProp3D_GetLODLevel_136(new HandleRef(this, this.m_instance).Handle, id);
        return tempReturnValue;
    } // end fixed
    } // end GetLODLevel

        public double GetLODIndexLevel(int index)
    {
    unsafe
    {
        // Takes an index, not an id from AddLOD. Since ids are not contiguous, an id passed here
        // does not name the same record.
        double tempReturnValue = vtkLODProp3D_GetLODIndexLevel_137(new HandleRef(this, this.m_instance).Handle, index);
        return tempReturnValue;
    } // end fixed
    } // end GetLODIndexLevel

        public double GetLODEstimatedRenderTime(int id)
    {
    unsafe
    {
        double tempReturnValue = vtkLODProp3D_GetLODEstimatedRenderTime_138(new HandleRef(this, this.m_instance).Handle, id);
        return tempReturnValue;
    } // end fixed
    } // end GetLODEstimatedRenderTime

        public double GetLODIndexEstimatedRenderTime(int index)
    {
    unsafe
    {
        // Like GetLODIndexLevel, this takes an index rather than an id from AddLOD.
        double tempReturnValue = vtkLODProp3D_GetLODIndexEstimatedRenderTime_139(new HandleRef(this, this.m_instance).Handle, index);
        return tempReturnValue;
    } // end fixed
    } // end GetLODIndexEstimatedRenderTime

        /// <summary>
        ///  
        /// <para>
        ///   
        /// Returns id of LOD mapper used during last render
        ///  </para>
        ///  
        /// </summary>
        public int GetLastRenderedLODID()
    {
    unsafe
    {
        int tempReturnValue = vtkLODProp3D_GetLastRenderedLODID_140(new HandleRef(this, this.m_instance).Handle);
        return tempReturnValue;
    } // end fixed
    } // end GetLastRenderedLODID

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Returns id of LOD mapper used or selected during last render pass.
        ///  </para>
        ///  
        /// </summary>
        public int GetPickLODID()
    {
    unsafe
    {
        // This can differ from GetLastRenderedLODID when SetSelectedPickLODID has forced a
        // particular id.
        int tempReturnValue = vtkLODProp3D_GetPickLODID_141(new HandleRef(this, this.m_instance).Handle);
        return tempReturnValue;
    } // end fixed
    } // end GetPickLODID

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Force the LOD to use a particular id.  -1 allows automatic LOD switching to be done.
        ///  </para>
        ///  
        /// </summary>
        public void SetSelectedPickLODID(int id)
    {
    unsafe
    {
        vtkLODProp3D_SetSelectedPickLODID_142(new HandleRef(this, this.m_instance).Handle, id);
    } // end fixed
    } // end SetSelectedPickLODID

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Construct a vtkLODProp3D with no assembly or actors.
        ///  </para>
        ///  
        /// </summary>
        public vtkLODProp3D() : base(false)
    {
    unsafe
    {
        bool created = false;
        try
        {
            // If New or SetNativePointer throws, the finally disposes this wrapper and the
            // exception propagates. On success the prop starts with no LOD records.
            void *tempReturnValue = vtkLODProp3D_New_143();
            IntPtr __ret = new IntPtr(tempReturnValue);
            this.SetNativePointer(__ret);
            created = true;
        }
        finally
        {
            if (!created)
                Dispose();
        }
    } // end fixed
    } // end constructor

        public vtkLODProp3D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }

        /// <summary>
        /// Wraps an existing native pointer, and no native object is created here.
        /// </summary>
        public vtkLODProp3D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }



        void virtualProtectedDummy()
        {

        } // end virtualProtectedDummy

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {

                } // end try
                finally
                {
                    // Cleanup for this class belongs in the empty try, and the finally keeps the
                    // base release running if that cleanup throws.
                    base.Dispose(true);
                } // end finally
            }
            else
            {
                // This is the finalizer path, so only the base release runs and no other managed
                // object is touched.
                base.Dispose(false);
            } // end if
        } // end Dispose
    } // end vtkLODProp3D
} // end namespace vtk
