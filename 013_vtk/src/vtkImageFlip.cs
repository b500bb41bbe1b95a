/*
 * Wraps a native image-flip filter that derives from the reslice wrapper, adding SetFilteredAxes
 * and GetFilteredAxes to the inherited reslice settings. The methods declared here re-check
 * m_instance as the flip type. A vtkImageFlip wrapper around a plain reslice pointer therefore
 * throws ApplicationException on these calls, while inherited reslice methods, which cast to the
 * reslice type, still work.
 */
namespace vtk
{
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// Inherits all vtkImageReslice settings; the managed type relationship follows the native one,
    /// so a flip object can be passed wherever a reslice wrapper is expected.
    /// </summary>
    public class vtkImageFlip : vtkImageReslice
    {
        public unsafe string GetClassName()
        {
            global::vtkImageFlip* native = global::NativeMethods.vtkImageFlip_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The class name comes from the native object, read after the flip-type check passes.
            sbyte* className = global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
            System.IntPtr classNamePtr = new global::System.IntPtr((void*)className);
            return Marshal.PtrToStringAnsi(classNamePtr);
        }

        public unsafe vtkImageFlip NewInstance()
        {
            global::vtkImageFlip* native = global::NativeMethods.vtkImageFlip_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Wraps the new native instance with bConst false.
            global::vtkImageFlip* instance = global::NativeMethods.vtkImageFlip_NewInstance(native);
            System.IntPtr instancePtr = new global::System.IntPtr((void*)instance);
            return new vtk.vtkImageFlip(instancePtr, false);
        }

        /// <summary>
        /// Hides vtkImageReslice.SafeDownCast, which returns null on a mismatch; this version wraps
        /// whatever the second cast produces, so its result needs different handling from the
        /// reslice version.
        /// </summary>
        public new static unsafe vtkImageFlip SafeDownCast(vtkObject o)
        {
            System.IntPtr objectPtr = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObject* nativeObject = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)objectPtr.ToPointer());
            if (!(nativeObject != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The second cast narrows a native vtkObject to the flip type before it is wrapped.
            global::vtkImageFlip* native = global::NativeMethods.vtkImageFlip_SafeDownCast((global::vtkObjectBase*)nativeObject);
            System.IntPtr nativePtr = new global::System.IntPtr((void*)native);
            return new vtk.vtkImageFlip(nativePtr, false);
        }

        /// <summary>
        /// Stores the axis value on the native side with no range check here; GetFilteredAxes reads
        /// the same native value back.
        /// </summary>
        public unsafe void SetFilteredAxes(int axis)
        {
            global::vtkImageFlip* native = global::NativeMethods.vtkImageFlip_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageFlip_SetFilteredAxes(native, axis);
        }

        public unsafe int GetFilteredAxes()
        {
            global::vtkImageFlip* native = global::NativeMethods.vtkImageFlip_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Returns the native int unchanged; the wrapper does not map it to any named axis.
            return global::NativeMethods.vtkImageFlip_GetFilteredAxes(native);
        }

        /// <summary>
        /// base(false) goes to vtkImageReslice(bool donothing); the native flip object is then
        /// created here and stored with SetNativePointer.
        /// </summary>
        public unsafe vtkImageFlip() : 
                base(false)
        {
            // The finally block disposes the wrapper if native creation or storing the pointer
            // throws, and the exception still reaches the caller.
            bool created = false;
            try
            {
                global::System.IntPtr native_ptr = new global::System.IntPtr((void*)global::NativeMethods.vtkImageFlip_New());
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

        public vtkImageFlip([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing pointer; NewInstance and SafeDownCast build their results through this
        /// constructor.
        /// </summary>
        public vtkImageFlip(global::System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }

        private void Cleanup()
        {
        }

        /// <summary>
        /// Forwards the flag to vtkImageReslice.Dispose, which runs its own Cleanup step before
        /// going further up the chain.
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
