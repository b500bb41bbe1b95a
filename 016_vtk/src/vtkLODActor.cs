using System;
using System.Runtime.InteropServices;


namespace vtk
{
    /// <summary>
    /// Managed wrapper over a native actor that can switch between level-of-detail mappers.
    /// AddLODMapper adds further mappers to choose from.
    /// </summary>
    public partial class vtkLODActor : vtk.vtkActor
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
        void *tempReturnValue__ = vtkLODActor_GetClassName_135(new HandleRef(this, this.m_instance).Handle);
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
        public new vtkLODActor NewInstance()
    {
    unsafe
    {
        void *tempReturnValue__ = vtkLODActor_NewInstance_136(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue__);
        return new vtk.vtkLODActor(__ret, false);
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
        public static new vtkLODActor SafeDownCast(vtkObject o)
    {
    unsafe
    {
        // The native result is wrapped as returned, with no type or null test on the managed side.
        void *tempReturnValue = vtkLODActor_SafeDownCast_137(new HandleRef(null, vtkObjectBase.getCPtr(o).Handle));
        IntPtr __ret = new IntPtr(tempReturnValue);
        return new vtk.vtkLODActor(__ret, false);
    } // end fixed
    } // end SafeDownCast

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Add another level of detail mapper to the actor.
        ///  </para>
        ///  
        /// </summary>
        public void AddLODMapper(vtk.vtkMapper mapper)
    {
    unsafe
    {
        // The mapper's native pointer is handed to the native actor.
        vtkLODActor_AddLODMapper_139(new HandleRef(this, this.m_instance).Handle, new HandleRef(mapper, vtkObjectBase.getCPtr(mapper).Handle));
    } // end fixed
    } // end AddLODMapper

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Construct object.
        ///  </para>
        ///  
        /// </summary>
        public vtkLODActor() : base(false)
    {
    unsafe
    {
        bool created = false;
        try
        {
            // If this step fails, the finally disposes the partly built wrapper before the
            // exception leaves the constructor.
            void *tempReturnValue = vtkLODActor_New_140();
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

        /// <summary>
        /// The flag goes straight to the base constructor, and no native object is created here.
        /// </summary>
        public vtkLODActor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }

        public vtkLODActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }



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
                    base.Dispose(true);
                } // end finally
            }
            else
            {
                // disposing is false on the finalizer path, where other managed objects may
                // already be finalized, so only the base release runs.
                base.Dispose(false);
            } // end if
        } // end Dispose
    } // end vtkLODActor
} // end namespace vtk
