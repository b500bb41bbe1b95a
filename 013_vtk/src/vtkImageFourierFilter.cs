/*
 * Wraps a native Fourier filter type and provides the class name, NewInstance, constructors and
 * disposal. vtkImageFFT builds on this wrapper. Instance methods cast m_instance to this native
 * type and throw ApplicationException when the cast fails, so a subclass pointer such as an FFT
 * object passes these checks.
 */
namespace vtk
{
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// Sits between vtkImageDecomposeFilter and vtkImageFFT in the managed hierarchy.
    /// </summary>
    public class vtkImageFourierFilter : vtkImageDecomposeFilter
    {
        public unsafe string GetClassName()
        {
            global::vtkImageFourierFilter* native = global::NativeMethods.vtkImageFourierFilter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The name is read from the native object itself, after the type check.
            sbyte* className = global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
            System.IntPtr classNamePtr = new global::System.IntPtr((void*)className);
            return Marshal.PtrToStringAnsi(classNamePtr);
        }

        public unsafe vtkImageFourierFilter NewInstance()
        {
            global::vtkImageFourierFilter* native = global::NativeMethods.vtkImageFourierFilter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Wraps the new native instance with bConst false.
            global::vtkImageFourierFilter* instance = global::NativeMethods.vtkImageFourierFilter_NewInstance(native);
            System.IntPtr instancePtr = new global::System.IntPtr((void*)instance);
            return new vtk.vtkImageFourierFilter(instancePtr, false);
        }

        /// <summary>
        /// base(false) avoids creating a native object in the base; this constructor creates the
        /// native Fourier filter and stores it.
        /// </summary>
        public unsafe vtkImageFourierFilter() : 
                base(false)
        {
            // The created flag plus finally disposes the wrapper if creation throws, and the
            // exception still propagates.
            bool created = false;
            try
            {
                global::System.IntPtr native_ptr = new global::System.IntPtr((void*)global::NativeMethods.vtkImageFourierFilter_New());
                base.SetNativePointer(native_ptr);
                created = true;
            }
            finally
            {
                if (!created)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkImageFourierFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        public vtkImageFourierFilter(global::System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }

        private void Cleanup()
        {
        }

        /// <summary>
        /// Cleanup runs inside try, so base.Dispose(true) still happens even if Cleanup throws.
        /// Cleanup is empty, so in practice the path comes down to base.Dispose(true).
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    this.Cleanup();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
