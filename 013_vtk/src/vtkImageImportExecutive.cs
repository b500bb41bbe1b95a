namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>Pipeline executive for vtkImageImport filter.</para>
    /// </summary>
    /// <remarks>
    /// vtkImageImportExecutive provides demand-driven pipeline execution
    /// functionality for vtkImageImport.  This simply calls callbacks
    /// provided by the vtkImageImport subclass to perform the pipeline
    /// actions.  The executive then allocates and stores the outputs.
    /// </remarks>
    public class vtkImageImportExecutive : vtkStreamingDemandDrivenPipeline
    {
        #region Methods from vtkImageImportExecutive

        /// <summary>Standard methods for instances of this class.</summary>
        public string GetClassName()
        {
            // The pointer is resolved from m_instance on each call, with no cached typed pointer.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                // The downcast checks that the held native object is the import executive.
                Module1.vtkImageImportExecutive* pNative = Module1.vtkImageImportExecutive_SCOPED_DowncastFrom_vtkImageImportExecutive_link(
                    (Module1.vtkImageImportExecutive*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageImportExecutive_GetClassName_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // The name is copied into a managed string as ANSI text.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new vtkImageImportExecutive NewInstance()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImportExecutive* pNative = Module1.vtkImageImportExecutive_SCOPED_DowncastFrom_vtkImageImportExecutive_link(
                    (Module1.vtkImageImportExecutive*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // NewInstance creates a separate native executive, which is not yet attached to
                // any importer.
                Module1.vtkImageImportExecutive* pReturn = Module1.vtkImageImportExecutive_NewInstance_link(pNative);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageImportExecutive(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new static vtkImageImportExecutive SafeDownCast(vtkObject o)
        {
            // A null argument fails here, before the null checks below.
            IntPtr pInput = o.GetNativePointer();
            unsafe
            {
                // Only this first downcast is checked for null.
                Module1.vtkObject* pNativeInput = Module1.SCOPED_vtkObject_DowncastFrom_vtkObject_link((Module1.vtkObject*)pInput.ToPointer());
                if ((IntPtr)(pNativeInput) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // An object of another kind yields a wrapper around a zero pointer here, not an
                // exception.
                Module1.vtkImageImportExecutive* pReturn = Module1.vtkImageImportExecutive_SCOPED_DowncastFrom_vtkImageImportExecutive_link(
                    (Module1.vtkImageImportExecutive*)pNativeInput);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageImportExecutive(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageImportExecutive()
            : base(false)
        {
            // bSuccess marks that both creation and binding of the executive finished.
            bool bSuccess = false;
            try
            {
                unsafe
                {
                    // base(false) leaves the allocation of the executive to this constructor.
                    IntPtr pNew = new IntPtr(Module1.vtkImageImportExecutive_New_link());
                    SetNativePointer(pNew);
                    bSuccess = true;
                }
            }
            finally
            {
                if (!bSuccess)
                {
                    // On failure the partly built wrapper is disposed straight away.
                    Dispose(true);
                }
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageImportExecutive([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageImportExecutive(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        #endregion

        /// <summary>
        /// If this class was allocated by [Req Link], this method will delete native heap
        /// memory.  If the class instance is allocated within the bounds of a using statement,
        /// this method is automatially called and overrides can still call this method
        /// to perform and Dispose functionaliy.
        /// </summary>
        /// <param name="disposing">True, if called from inside the using clause.</param>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                // The empty try with cleanup in finally keeps the base cleanup from being
                // interrupted by an asynchronous abort.
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The finalizer path only forwards to the base class.
                base.Dispose(false);
            }
        }
    }
}
