using System;
using System.Runtime.InteropServices;


namespace vtk
{
    /// <summary>
    /// Managed wrapper over a native lines painter. Each instance holds one native pointer, and
    /// Dispose hands that pointer on to the base classes.
    /// </summary>
    public partial class vtkLinesPainter : vtk.vtkPrimitivePainter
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
        // HandleRef keeps this wrapper reachable until the native call returns, so a finalizer
        // cannot release the native object during the call.
        void *tempReturnValue__ = vtkLinesPainter_GetClassName_27(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue__);
        // The native ANSI string is copied into a managed string, and a zero pointer yields null.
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
        public new vtkLinesPainter NewInstance()
    {
    unsafe
    {
        void *tempReturnValue__ = vtkLinesPainter_NewInstance_28(new HandleRef(this, this.m_instance).Handle);
        IntPtr __ret = new IntPtr(tempReturnValue__);
        return new vtk.vtkLinesPainter(__ret, false);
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
        public static new vtkLinesPainter SafeDownCast(vtkObject o)
    {
    unsafe
    {
        void *tempReturnValue = vtkLinesPainter_SafeDownCast_29(new HandleRef(null, vtkObjectBase.getCPtr(o).Handle));
        IntPtr __ret = new IntPtr(tempReturnValue);
        return new vtk.vtkLinesPainter(__ret, false);
    } // end fixed
    } // end SafeDownCast

        /// <summary>
        ///  
        /// <para>
        ///  
        /// Construct object.
        ///  </para>
        ///  
        /// </summary>
        public vtkLinesPainter() : base(false)
    {
    unsafe
    {
        bool created = false;
        try
        {
            // If New or SetNativePointer throws, the finally below disposes the partly built
            // wrapper. Nothing catches the exception, so it still leaves the constructor.
            void *tempReturnValue = vtkLinesPainter_New_30();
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

        public vtkLinesPainter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }

        public vtkLinesPainter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }



        void virtualProtectedDummy()
        {

        } // end virtualProtectedDummy

        /// <summary>
        /// Both branches forward the same flag to the base. Cleanup for this class belongs in the
        /// try, so the finally still runs base.Dispose(true) if that cleanup throws.
        /// </summary>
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
                base.Dispose(false);
            } // end if
        } // end Dispose
    } // end vtkLinesPainter
} // end namespace vtk
