namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>Low-pass filter Ideal filter.</para>
    /// </summary>
    /// <remarks>
    /// This filter is based on the Ideal filter.
    /// The ideal filter works on complex images. It
    /// The low pass allows you to specify the x,y,z portion of the magnitude
    /// image (before conversion to uchar) that remains unaffected.
    /// It also filter only works on single components.
    /// 
    /// \pre Although this filter will accept any real type, the input
    /// type should be either VTK_FLOAT or VTK_DOUBLE.  It will complain
    /// if anything beside a VTK_FORWARD FFT precedes it.  The data
    /// may be shifted, so set the origin so that the fundamental frequency
    /// is at the image center after InverseFourierFilter.
    /// 
    /// An alternative to the two fourier filters is this combination:
    /// 
    /// FourierFilter (or CenteredFourierFilter)
    /// ComplexToRealFilter
    /// this filter
    /// RealToComplexFilter
    /// InverseFourierFilter (or CenteredInverseFourierFilter)
    /// .SECTION Thanks
    /// This work was supported by NLM Project MIP0005.
    /// </remarks>
    /// <seealso>
    /// vtkImageFourierCenter vtkImageRFFT vtkImageButterworthLowPass
    /// vtkImageFourierFilter vtkImageFourierForwardFilter
    /// vtkImageFourierCenter vtkImageRFFT vtkImageFourierFilter
    /// vtkImageFourierReverseFilter vtkImageFourierCenter
    /// vtkImageRFFT
    /// </seealso>
    public class vtkImageIdealLowPass : vtkThreadedImageAlgorithm
    {
        #region Methods from vtkImageIdealLowPass

        /// <summary>Standard methods for instances of this class.</summary>
        public string GetClassName()
        {
            // Each member resolves the native pointer from m_instance on every call, so the
            // wrapper always works on the native object the base class holds right now.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                // The downcast confirms that the held native object is a vtkImageIdealLowPass; a
                // null result means the pointer is unset or of another class.
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    // Throwing here means no native call ever receives a null or mistyped pointer.
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageIdealLowPass_GetClassName_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // The native class name is copied into a managed string as ANSI text.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new vtkImageIdealLowPass NewInstance()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native NewInstance makes a fresh object of the same native class, and it is
                // wrapped with bConst false.
                Module1.vtkImageIdealLowPass* pReturn = Module1.vtkImageIdealLowPass_NewInstance_link(pNative);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageIdealLowPass(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new static vtkImageIdealLowPass SafeDownCast(vtkObject o)
        {
            // The argument must not be null; its native pointer is read before any check is made.
            IntPtr pInput = o.GetNativePointer();
            unsafe
            {
                // Only the vtkObject downcast is checked; a null here throws.
                Module1.vtkObject* pNativeInput = Module1.SCOPED_vtkObject_DowncastFrom_vtkObject_link((Module1.vtkObject*)pInput.ToPointer());
                if ((IntPtr)(pNativeInput) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // An object of another type makes this downcast to the low-pass class yield a zero
                // pointer, and null is returned for it.
                Module1.vtkImageIdealLowPass* pReturn = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pNativeInput);
                if ((IntPtr)(pReturn) == IntPtr.Zero)
                {
                    return null;
                }
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageIdealLowPass(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // One value applies the cut-off; the per-axis setters below let X, Y and Z differ.
                Module1.vtkImageIdealLowPass_SetCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetXCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // No range check is done here; the double passes straight to the native setter.
                Module1.vtkImageIdealLowPass_SetXCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetYCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkImageIdealLowPass_SetYCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetZCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkImageIdealLowPass_SetZCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public double GetXCutOff()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The getters read back per axis, so they also reflect a value set through
                // SetCutOff.
                return Module1.vtkImageIdealLowPass_GetXCutOff_link(pNative);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public double GetYCutOff()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return Module1.vtkImageIdealLowPass_GetYCutOff_link(pNative);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public double GetZCutOff()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealLowPass* pNative = Module1.vtkImageIdealLowPass_SCOPED_DowncastFrom_vtkImageIdealLowPass_link(
                    (Module1.vtkImageIdealLowPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return Module1.vtkImageIdealLowPass_GetZCutOff_link(pNative);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIdealLowPass()
            : base(false)
        {
            // bSuccess turns true only after the native object is both created and bound.
            bool bSuccess = false;
            try
            {
                unsafe
                {
                    // base(false) leaves allocation to this constructor, which creates the native
                    // low-pass object itself.
                    IntPtr pNew = new IntPtr(Module1.vtkImageIdealLowPass_New_link());
                    SetNativePointer(pNew);
                    bSuccess = true;
                }
            }
            finally
            {
                if (!bSuccess)
                {
                    // A failure part way through construction disposes at once, so a partly built
                    // wrapper does not have to wait for the finalizer.
                    Dispose(true);
                }
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIdealLowPass([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIdealLowPass(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
                // The empty try with cleanup in finally keeps base.Dispose(true) from being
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
                // The finalizer path forwards only to the base class, since this class adds no
                // state of its own.
                base.Dispose(false);
            }
        }
    }
}
