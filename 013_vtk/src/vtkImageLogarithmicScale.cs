namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>Replace each pixel with its logarithm.</para>
    /// </summary>
    /// <remarks>
    /// vtkImageLogarithmicScale replaces each input pixel by a constant times
    /// the logarithm of that pixel plus one. The filter multiplies
    /// the result by a constant scale factor (the default is 255) in
    /// order to utilize the full pixel range allowed by the input type.
    /// </remarks>
    public class vtkImageLogarithmicScale : vtkThreadedImageAlgorithm
    {
        #region Methods from vtkImageLogarithmicScale

        /// <summary>Standard methods for instances of this class.</summary>
        public string GetClassName()
        {
            // The pointer is resolved from m_instance on each call, with no cached typed pointer.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                // The downcast checks that the held object is a vtkImageLogarithmicScale.
                Module1.vtkImageLogarithmicScale* pNative = Module1.vtkImageLogarithmicScale_SCOPED_DowncastFrom_vtkImageLogarithmicScale_link(
                    (Module1.vtkImageLogarithmicScale*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageLogarithmicScale_GetClassName_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // The class name is copied into a managed string as ANSI text.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new vtkImageLogarithmicScale NewInstance()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageLogarithmicScale* pNative = Module1.vtkImageLogarithmicScale_SCOPED_DowncastFrom_vtkImageLogarithmicScale_link(
                    (Module1.vtkImageLogarithmicScale*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // NewInstance creates a new native filter, which starts from the native defaults
                // rather than this filter's scale constant.
                Module1.vtkImageLogarithmicScale* pReturn = Module1.vtkImageLogarithmicScale_NewInstance_link(pNative);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageLogarithmicScale(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new static vtkImageLogarithmicScale SafeDownCast(vtkObject o)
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
                // This second downcast is checked, so an object of another type yields null.
                Module1.vtkImageLogarithmicScale* pReturn = Module1.vtkImageLogarithmicScale_SCOPED_DowncastFrom_vtkImageLogarithmicScale_link(
                    (Module1.vtkImageLogarithmicScale*)pNativeInput);
                if ((IntPtr)(pReturn) == IntPtr.Zero)
                {
                    return null;
                }
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageLogarithmicScale(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageLogarithmicScale()
            : base(false)
        {
            // bSuccess turns true only after the native filter is created and bound.
            bool bSuccess = false;
            try
            {
                unsafe
                {
                    IntPtr pNew = new IntPtr(Module1.vtkImageLogarithmicScale_New_link());
                    SetNativePointer(pNew);
                    bSuccess = true;
                }
            }
            finally
            {
                if (!bSuccess)
                {
                    // A failed construction is disposed straight away.
                    Dispose(true);
                }
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageLogarithmicScale([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageLogarithmicScale(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
