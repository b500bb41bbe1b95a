/*
 * Wraps a native FFT filter with only the common binding members: class name lookup, NewInstance,
 * a static downcast, constructors and disposal. It declares no setters of its own, so any
 * configuration goes through members inherited from the vtkImageFourierFilter wrapper.
 */
namespace vtk
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Every instance method below checks m_instance against the native FFT type and throws
    /// ApplicationException if it does not match.
    /// </summary>
    public class vtkImageFFT : vtkImageFourierFilter
    {
        public unsafe string GetClassName()
        {
            global::vtkImageFFT* native = global::NativeMethods.vtkImageFFT_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // After the type check, the name is read through the vtkObjectBase entry point and
            // copied into a managed string.
            sbyte* className = global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
            System.IntPtr classNamePtr = new global::System.IntPtr((void*)className);
            return Marshal.PtrToStringAnsi(classNamePtr);
        }

        public unsafe vtkImageFFT NewInstance()
        {
            global::vtkImageFFT* native = global::NativeMethods.vtkImageFFT_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Wraps the new native instance with bConst false, giving a separate managed object.
            global::vtkImageFFT* instance = global::NativeMethods.vtkImageFFT_NewInstance(native);
            System.IntPtr instancePtr = new global::System.IntPtr((void*)instance);
            return new vtk.vtkImageFFT(instancePtr, false);
        }

        /// <summary>
        /// Hides the inherited SafeDownCast. A null o throws at GetNativePointer, and an object
        /// that is not a native vtkObject throws ApplicationException at the first cast.
        /// </summary>
        public new static unsafe vtkImageFFT SafeDownCast(vtkObject o)
        {
            System.IntPtr objectPtr = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObject* nativeObject = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)objectPtr.ToPointer());
            if (!(nativeObject != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The result of narrowing to the FFT type is wrapped with bConst false.
            global::vtkImageFFT* native = global::NativeMethods.vtkImageFFT_SafeDownCast((global::vtkObjectBase*)nativeObject);
            System.IntPtr nativePtr = new global::System.IntPtr((void*)native);
            return new vtk.vtkImageFFT(nativePtr, false);
        }

        /// <summary>
        /// base(false) reaches the base's donothing constructor; the native FFT object is then
        /// created here and stored with SetNativePointer.
        /// </summary>
        public unsafe vtkImageFFT() : 
                base(false)
        {
            // If creation throws, the finally block disposes the wrapper so no partly initialised
            // object is left behind; the exception still propagates.
            bool created = false;
            try
            {
                global::System.IntPtr native_ptr = new global::System.IntPtr((void*)global::NativeMethods.vtkImageFFT_New());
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

        public vtkImageFFT([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        public vtkImageFFT(global::System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }

        private void Cleanup()
        {
        }

        /// <summary>
        /// Forwards the flag unchanged, so disposal is handled by the base class.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                base.Dispose(true);
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
