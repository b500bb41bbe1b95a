namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>Ideal (sharp cut off) high-pass filter for images.</para>
    /// </summary>
    /// <remarks>
    /// This filter is based on ideal filters. It works with 4D images.
    /// The low pass allows you to specify the x,y,z portion of the magnitude
    /// image (before conversion to unsigned char) that remains unaffected.
    /// The filter only works on single components.
    /// 
    /// This filter should usually be preceded by a
    /// vtImageFourierForwardFilter and followed by a
    /// vtImageFourierReverseFilter.  Because this filter clips the values
    /// to be between 0 and VTK_UNSIGNED_CHAR_MAX, it will complain
    /// if anything beside a vtImageFourierForwardFilter preceeds it.
    /// The data may be shifted, so set the origin so that the
    /// fundamental frequency is at the image center after
    /// InverseFourierFilter.
    /// An alternative to the two fourier filters is this combination:
    /// FourierForwardFilter (or CenteredForwardFilter)
    /// ComplexToRealFilter
    /// this filter
    /// RealToComplexFilter
    /// FourierReverseFilter (or CenteredReverseFilter)
    /// .SECTION Thanks
    /// This work was supported by NLM Project MIP0005.
    /// </remarks>
    /// <seealso>
    /// vtkImageFourierCenter vtkImageRFFT vtkImageButterworthLowPass
    /// vtkImageFourierFilter vtkImageFourierForwardFilter
    /// vtkImageFourierCenter vtkImageRFFT vtkImageFourierFilter
    /// vtkImageFourierReverseFilter vtkImageFourierCenter
    /// vtkImageRFFT vtkImageIdealLowPass
    /// </seealso>
    public class vtkImageIdealHighPass : vtkThreadedImageAlgorithm
    {
        #region Methods from vtkImageIdealHighPass

        /// <summary>Standard methods for instances of this class.</summary>
        public string GetClassName()
        {
            // Every member resolves the native pointer from m_instance on each call instead of
            // caching a typed pointer, so the wrapper always acts on whatever native object the
            // base class currently holds.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                // The downcast checks that the held native object really is a
                // vtkImageIdealHighPass; a null result means the pointer was never set or belongs
                // to another class.
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    // Failing here stops the method before any native call, so no method ever runs
                    // on a null or mistyped native pointer.
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageIdealHighPass_GetClassName_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // The returned name is copied into a managed string as ANSI text, so the caller
                // holds no reference into native memory.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new vtkImageIdealHighPass NewInstance()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native NewInstance creates a fresh object of the same native class; the
                // wrapper built from it is passed false for bConst.
                Module1.vtkImageIdealHighPass* pReturn = Module1.vtkImageIdealHighPass_NewInstance_link(pNative);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageIdealHighPass(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new static vtkImageIdealHighPass SafeDownCast(vtkObject o)
        {
            // The object passed in must not be null; its native pointer is read before any check,
            // so a null argument fails here and not with the downcast message.
            IntPtr pInput = o.GetNativePointer();
            unsafe
            {
                // This first step only confirms that the pointer is a vtkObject at all; a null
                // here throws instead of yielding a null wrapper.
                Module1.vtkObject* pNativeInput = Module1.SCOPED_vtkObject_DowncastFrom_vtkObject_link((Module1.vtkObject*)pInput.ToPointer());
                if ((IntPtr)(pNativeInput) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The second downcast to the specific class is not checked, so when the object is
                // some other kind of vtkObject the returned wrapper holds a zero pointer rather
                // than this method throwing.
                Module1.vtkImageIdealHighPass* pReturn = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pNativeInput);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageIdealHighPass(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // SetCutOff takes one value for the cut-off; the X, Y and Z setters below set each
                // axis on its own.
                Module1.vtkImageIdealHighPass_SetCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetXCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Cut-off values pass straight to native code as doubles with no range checks on
                // the managed side.
                Module1.vtkImageIdealHighPass_SetXCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetYCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkImageIdealHighPass_SetYCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public void SetZCutOff(double v)
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkImageIdealHighPass_SetZCutOff_link(pNative, v);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public double GetXCutOff()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The getters return the per-axis values read from the native object, so a value
                // set through SetCutOff is read back through these.
                return Module1.vtkImageIdealHighPass_GetXCutOff_link(pNative);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public double GetYCutOff()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return Module1.vtkImageIdealHighPass_GetYCutOff_link(pNative);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public double GetZCutOff()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageIdealHighPass* pNative = Module1.vtkImageIdealHighPass_SCOPED_DowncastFrom_vtkImageIdealHighPass_link(
                    (Module1.vtkImageIdealHighPass*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return Module1.vtkImageIdealHighPass_GetZCutOff_link(pNative);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIdealHighPass()
            : base(false)
        {
            // bSuccess stays false unless both the native allocation and SetNativePointer finish,
            // which is what the finally block tests.
            bool bSuccess = false;
            try
            {
                unsafe
                {
                    // The constructor calls base(false), so this class makes its own native object
                    // here rather than having the base class make one.
                    IntPtr pNew = new IntPtr(Module1.vtkImageIdealHighPass_New_link());
                    SetNativePointer(pNew);
                    bSuccess = true;
                }
            }
            finally
            {
                if (!bSuccess)
                {
                    // If allocation or binding throws, Dispose(true) releases whatever the base
                    // class has already taken before the exception reaches the caller.
                    Dispose(true);
                }
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIdealHighPass([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageIdealHighPass(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
            // Both branches hand off to the base class; this class holds no managed state of its
            // own to release first.
            if (disposing)
            {
                try
                {
                }
                finally
                {
                    // The empty try with the call in finally keeps base.Dispose(true) from being
                    // cut off by a thread abort during disposal.
                    base.Dispose(true);
                }
            }
            else
            {
                // On the finalizer path (disposing false) only the base class cleanup runs.
                base.Dispose(false);
            }
        }
    }
}
