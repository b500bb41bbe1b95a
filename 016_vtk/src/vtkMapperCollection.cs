using System;
using System.Runtime.InteropServices;


namespace vtk
{
    /// <summary>
    /// Collection wrapper whose AddItem accepts only vtkMapper, so each stored item can be handed
    /// back as a vtkMapper.
    /// </summary>
    public partial class vtkMapperCollection : vtk.vtkCollection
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
        void *tempReturnValue__ = vtkMapperCollection_GetClassName_62(new HandleRef(this, this.m_instance).Handle);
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
        public new vtkMapperCollection NewInstance()
    {
    unsafe
    {
        void *tempReturnValue__ = vtkMapperCollection_NewInstance_63(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue__);
        return new vtk.vtkMapperCollection(__ret, false);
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
        public static new vtkMapperCollection SafeDownCast(vtkObject o)
    {
    unsafe
    {
        void *tempReturnValue = vtkMapperCollection_SafeDownCast_64(new HandleRef(null, vtkObjectBase.getCPtr(o).Handle));
        IntPtr __ret = new IntPtr(tempReturnValue);
        return new vtk.vtkMapperCollection(__ret, false);
    } // end fixed
    } // end SafeDownCast

        public void AddItem(vtk.vtkMapper a)
    {
    unsafe
    {
        // The mapper's native pointer is handed to the native collection.
        vtkMapperCollection_AddItem_66(new HandleRef(this, this.m_instance).Handle, new HandleRef(a, vtkObjectBase.getCPtr(a).Handle));
    } // end fixed
    } // end AddItem

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Get the next item in the collection. NULL is returned if the collection
        /// is exhausted.
        ///  </para>
        ///  
        /// </summary>
        public vtkMapper GetNextItem()
    {
    unsafe
    {
        // The iteration position lives in the native collection. Once it is exhausted the native
        // call returns null, and null is returned here to mark the end.
        void *tempReturnValue = vtkMapperCollection_GetNextItem_67(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue);
        if (__ret == IntPtr.Zero)
            return null;
        // Every call allocates a fresh wrapper, so two fetches of the same item give distinct
        // managed objects over one native pointer.
        return new vtk.vtkMapper(__ret, false);
    } // end fixed
    } // end GetNextItem

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Get the last element in the collection.
        ///  </para>
        ///  
        /// </summary>
        public vtkMapper GetLastItem()
    {
    unsafe
    {
        void *tempReturnValue = vtkMapperCollection_GetLastItem_68(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue);
        return new vtk.vtkMapper(__ret, false);
    } // end fixed
    } // end GetLastItem

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Construct an empty list.
        ///  </para>
        ///  
        /// </summary>
        public vtkMapperCollection() : base(false)
    {
    unsafe
    {
        bool created = false;
        try
        {
            // On failure the finally disposes this wrapper. On success the new, empty native list
            // stays attached to this instance.
            void *tempReturnValue = vtkMapperCollection_New_69();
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

        public vtkMapperCollection([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }

        /// <summary>
        /// Wraps an existing native pointer, and no native object is created here.
        /// </summary>
        public vtkMapperCollection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }



        void virtualProtectedDummy()
        {

        } // end virtualProtectedDummy

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // This method has an empty body. Anything added to it runs before the base
                    // release, and the finally still runs that release if it throws.
                    virtualProtectedDummy();
                } // end try
                finally
                {
                    base.Dispose(true);
                } // end finally
            }
            else
            {
                base.Dispose(false);
            } // end if
        } // end Dispose
    } // end vtkMapperCollection
} // end namespace vtk
