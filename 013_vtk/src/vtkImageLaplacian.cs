namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>Calculate Laplacian of an image (sum of second derivatives).</para>
    /// </summary>
    /// <remarks>
    /// vtkImageLaplacian calculates the Laplacian of an image. The Laplacian is
    /// the sum of the pure second derivative along each axis.
    /// </remarks>
    public class vtkImageLaplacian : vtkThreadedImageAlgorithm
    {
        #region Methods from vtkImageLaplacian

        /// <summary>Standard methods for instances of this class.</summary>
        public string GetClassName()
        {
            // The pointer is resolved from m_instance on each call, with no cached typed pointer.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                // The downcast checks that the held object is a vtkImageLaplacian.
                Module1.vtkImageLaplacian* pNative = Module1.vtkImageLaplacian_SCOPED_DowncastFrom_vtkImageLaplacian_link(
                    (Module1.vtkImageLaplacian*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageLaplacian_GetClassName_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // The class name is copied into a managed string as ANSI text.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new vtkImageLaplacian NewInstance()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageLaplacian* pNative = Module1.vtkImageLaplacian_SCOPED_DowncastFrom_vtkImageLaplacian_link(
                    (Module1.vtkImageLaplacian*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // NewInstance creates a new native Laplacian filter that shares no state with this
                // one.
                Module1.vtkImageLaplacian* pReturn = Module1.vtkImageLaplacian_NewInstance_link(pNative);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageLaplacian(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new static vtkImageLaplacian SafeDownCast(vtkObject o)
        {
            // A null argument fails here, before any check is made.
            IntPtr pInput = o.GetNativePointer();
            unsafe
            {
                Module1.vtkObject* pNativeInput = Module1.SCOPED_vtkObject_DowncastFrom_vtkObject_link((Module1.vtkObject*)pInput.ToPointer());
                if ((IntPtr)(pNativeInput) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // An object of some other type yields a zero pointer here, and null is returned.
                Module1.vtkImageLaplacian* pReturn = Module1.vtkImageLaplacian_SCOPED_DowncastFrom_vtkImageLaplacian_link(
                    (Module1.vtkImageLaplacian*)pNativeInput);
                IntPtr pNew = new IntPtr(pReturn);
                if (pNew == IntPtr.Zero)
                {
                    return null;
                }
                return new vtkImageLaplacian(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageLaplacian()
            : base(false)
        {
            // bSuccess is set only after the native filter is created and bound.
            bool bSuccess = false;
            try
            {
                unsafe
                {
                    IntPtr pNew = new IntPtr(Module1.vtkImageLaplacian_New_link());
                    SetNativePointer(pNew);
                    bSuccess = true;
                }
            }
            finally
            {
                if (!bSuccess)
                {
                    // A failure during construction disposes the partly built wrapper at once.
                    Dispose(true);
                }
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageLaplacian([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageLaplacian(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
