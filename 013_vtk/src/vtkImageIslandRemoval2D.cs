namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>Remove or replace islands in an image based on size.</para>
    /// </summary>
    /// <remarks>
    /// vtkImageIslandRemoval2D removes or replaces islands in an image based on
    /// size. The input and output of the filter is defined as vtkImageData using
    /// only one pixel component. The output of the filter consists of all pixels
    /// of the input which are completely surrounded and connected in the plane by
    /// pixels of the same value. Which pixels are considered omitted from the
    /// output or replaced, and what pixels replace the removed pixels are user
    /// specified parameters. Pixels are said to be connected if and only if they
    /// are positionally connected and are all the same value. That is, changing
    /// any pixels value would change the island. The size of an island is the
    /// number of connected pixels. All islands below a specified size can be
    /// completely removed or replaced with a user specified pixel value.
    /// </remarks>
    /// <seealso>
    /// vtkImageIslandRemoval2D vtkImageIslandNeighborhood
    /// </seealso>
    public class vtkImageIslandRemoval2D : vtkImageAlgorithm
    {
        #region Methods from vtkImageIslandRemoval2D

        /// <summary>Standard methods for instances of this class.</summary>
        public string GetClassName()
        {
            // The pointer is resolved from m_instance on each call, so no typed pointer is cached.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                // The downcast checks that the held object is a vtkImageIslandRemoval2D.
                Module1.vtkImageIslandRemoval2D* pNative = Module1.vtkImageIslandRemoval2D_SCOPED_DowncastFrom_vtkImageIslandRemoval2D_link(
                    (Module1.vtkImageIslandRemoval2D*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageIslandRemoval2D_GetClassName_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // The name is copied into a managed string as ANSI text.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new vtkImageIslandRemoval2D NewInstance()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIslandRemoval2D* pNative = Module1.vtkImageIslandRemoval2D_SCOPED_DowncastFrom_vtkImageIslandRemoval2D_link(
                    (Module1.vtkImageIslandRemoval2D*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // NewInstance creates a separate native filter that shares no inputs or settings
                // with this one.
                Module1.vtkImageIslandRemoval2D* pReturn = Module1.vtkImageIslandRemoval2D_NewInstance_link(pNative);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageIslandRemoval2D(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new static vtkImageIslandRemoval2D SafeDownCast(vtkObject o)
        {
            // A null argument fails here, before any downcast check.
            IntPtr pInput = o.GetNativePointer();
            unsafe
            {
                // This vtkObject downcast is the only one checked for null.
                Module1.vtkObject* pNativeInput = Module1.SCOPED_vtkObject_DowncastFrom_vtkObject_link((Module1.vtkObject*)pInput.ToPointer());
                if ((IntPtr)(pNativeInput) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // An object of another class produces a wrapper around a zero pointer here instead
                // of an exception.
                Module1.vtkImageIslandRemoval2D* pReturn = Module1.vtkImageIslandRemoval2D_SCOPED_DowncastFrom_vtkImageIslandRemoval2D_link(
                    (Module1.vtkImageIslandRemoval2D*)pNativeInput);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageIslandRemoval2D(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIslandRemoval2D()
            : base(false)
        {
            // bSuccess turns true only after the native filter is created and bound.
            bool bSuccess = false;
            try
            {
                unsafe
                {
                    IntPtr pNew = new IntPtr(Module1.vtkImageIslandRemoval2D_New_link());
                    SetNativePointer(pNew);
                    bSuccess = true;
                }
            }
            finally
            {
                if (!bSuccess)
                {
                    // A constructor that fails partway disposes at once rather than leaving
                    // cleanup to the finalizer.
                    Dispose(true);
                }
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIslandRemoval2D([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIslandRemoval2D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
