/*
 * Exposes a native vtkSphericalDirectionEncoder through managed methods. Each method converts the
 * stored pointer with MarshalAsvtkSphericalDirectionEncoder, throws ApplicationException when that
 * yields zero, and then calls the matching native function. These methods keep no managed fields,
 * and lifetime is passed to the base class through the Dispose override.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkSphericalDirectionEncoder : vtkDirectionEncoder
    {

        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkSphericalDirectionEncoder.MarshalAsvtkSphericalDirectionEncoder(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            // The native call returns a pointer to ANSI text, which is copied into a managed
            // string. A zero pointer would give null.
            IntPtr p = vtkSphericalDirectionEncoder_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        public vtkSphericalDirectionEncoder NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkSphericalDirectionEncoder.MarshalAsvtkSphericalDirectionEncoder(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkSphericalDirectionEncoder_NewInstance(pNative);
            return new vtkSphericalDirectionEncoder(ptr, false);
        }

        /// <summary>
        /// The first conversion, as vtkObject, throws on zero. The class-specific result that
        /// follows is wrapped directly with bConst false.
        /// </summary>
        public static new vtkSphericalDirectionEncoder SafeDownCast(vtkObject o)
        {
            IntPtr pThis = o.GetNativePointer();
            IntPtr pNative;

            pNative = MarshalAsvtkObject(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkSphericalDirectionEncoder.MarshalAsvtkSphericalDirectionEncoder(pNative);
            return new vtkSphericalDirectionEncoder(ptr, false);
        }

        /// <summary>
        /// _cleanup records that the native object was set. Until then, any exception makes the
        /// finally block call Dispose(true) before the exception propagates.
        /// </summary>
        public vtkSphericalDirectionEncoder() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkSphericalDirectionEncoder.vtkSphericalDirectionEncoder_Create();
                this.SetNativePointer(ptr);
                _cleanup = true;
            }
            finally
            {
                if (!_cleanup)
                    this.Dispose(true);
            }
        }

        public vtkSphericalDirectionEncoder([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;

        }

        /// <summary>
        /// Adopts an existing native pointer, handing both it and bConst to the base constructor
        /// without any conversion or check.
        /// </summary>
        public vtkSphericalDirectionEncoder(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkSphericalDirectionEncoder__()
        {
        }
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    this.__dummyvtkSphericalDirectionEncoder__();
                    return;
                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
