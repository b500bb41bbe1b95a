/*
 * Exposes a native vtkRayCastImageDisplayHelper through managed calls. Each call converts the
 * stored pointer with MarshalAsvtkRayCastImageDisplayHelper and throws ApplicationException on
 * zero before calling native code. It offers the name and new-instance calls besides construction
 * and disposal.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkRayCastImageDisplayHelper : vtkObject
    {

        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkRayCastImageDisplayHelper.MarshalAsvtkRayCastImageDisplayHelper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkRayCastImageDisplayHelper_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// The returned native pointer becomes a new managed object with bConst false; this object
        /// is not changed.
        /// </summary>
        public vtkRayCastImageDisplayHelper NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkRayCastImageDisplayHelper.MarshalAsvtkRayCastImageDisplayHelper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkRayCastImageDisplayHelper_NewInstance(pNative);
            return new vtkRayCastImageDisplayHelper(ptr, false);
        }

        /// <summary>
        /// Dispose(true) runs only when the create step or SetNativePointer throws, since _cleanup
        /// is set right after them.
        /// </summary>
        public vtkRayCastImageDisplayHelper() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkRayCastImageDisplayHelper.vtkRayCastImageDisplayHelper_Create();
                this.SetNativePointer(ptr);
                _cleanup = true;
            }
            finally
            {
                if (!_cleanup)
                    this.Dispose(true);
            }
        }

        /// <summary>
        /// Passes donothing straight to the base constructor and creates no native object of its
        /// own.
        /// </summary>
        public vtkRayCastImageDisplayHelper([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;

        }

        public vtkRayCastImageDisplayHelper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkRayCastImageDisplayHelper__()
        {
        }
        /// <summary>
        /// Both branches end in a single base.Dispose call carrying the same flag. The disposing
        /// branch first runs an empty dummy method.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {




                    this.__dummyvtkRayCastImageDisplayHelper__();
                    return;

                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
