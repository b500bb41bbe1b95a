/*
 * Exposes a native vtkRecursiveSphereDirectionEncoder through managed calls. Each call converts
 * the stored pointer with MarshalAsvtkRecursiveSphereDirectionEncoder and throws
 * ApplicationException on zero before the native call. Instances come from the native create call,
 * from an existing pointer, or from the donothing path that skips creation.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkRecursiveSphereDirectionEncoder : vtkDirectionEncoder
    {

        /// <summary>
        /// A zero result from MarshalAsvtkRecursiveSphereDirectionEncoder stops here with an
        /// exception, so the native name call never receives a zero pointer.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkRecursiveSphereDirectionEncoder.MarshalAsvtkRecursiveSphereDirectionEncoder(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkRecursiveSphereDirectionEncoder_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        public vtkRecursiveSphereDirectionEncoder NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkRecursiveSphereDirectionEncoder.MarshalAsvtkRecursiveSphereDirectionEncoder(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkRecursiveSphereDirectionEncoder_NewInstance(pNative);
            return new vtkRecursiveSphereDirectionEncoder(ptr, false);
        }

        /// <summary>
        /// Static, so it reads the pointer from o rather than from this. Only the first conversion,
        /// as vtkObject, is checked for zero; the second result is wrapped with bConst false.
        /// </summary>
        public static new vtkRecursiveSphereDirectionEncoder SafeDownCast(vtkObject o)
        {
            IntPtr pThis = o.GetNativePointer();
            IntPtr pNative;

            pNative = MarshalAsvtkObject(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkRecursiveSphereDirectionEncoder.MarshalAsvtkRecursiveSphereDirectionEncoder(pNative);
            return new vtkRecursiveSphereDirectionEncoder(ptr, false);
        }

        /// <summary>
        /// The base constructor receives false, and the native object is made and set in the body.
        /// The flag-guarded finally disposes the object if either step throws.
        /// </summary>
        public vtkRecursiveSphereDirectionEncoder() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkRecursiveSphereDirectionEncoder.vtkRecursiveSphereDirectionEncoder_Create();
                this.SetNativePointer(ptr);
                _cleanup = true;
            }
            finally
            {
                if (!_cleanup)
                    this.Dispose(true);
            }
        }

        public vtkRecursiveSphereDirectionEncoder([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;
        }

        public vtkRecursiveSphereDirectionEncoder(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkRecursiveSphereDirectionEncoder__()
        {
        }
        /// <summary>
        /// With A_0 true, the finally block runs base.Dispose(true) after the empty dummy call
        /// returns. With A_0 false, only base.Dispose(false) runs.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    this.__dummyvtkRecursiveSphereDirectionEncoder__();
                    return;
                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
