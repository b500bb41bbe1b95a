/*
 * Exposes a native vtkVolumeRayCastFunction, the base of the composite ray-cast function, through
 * managed calls. Each call converts the stored pointer with MarshalAsvtkVolumeRayCastFunction and
 * throws ApplicationException on zero before calling native code.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkVolumeRayCastFunction : vtkObject
    {

        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeRayCastFunction.MarshalAsvtkVolumeRayCastFunction(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkVolumeRayCastFunction_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// Wraps the pointer from the native new-instance call with bConst false; the result is
        /// typed as this class.
        /// </summary>
        public vtkVolumeRayCastFunction NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeRayCastFunction.MarshalAsvtkVolumeRayCastFunction(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkVolumeRayCastFunction_NewInstance(pNative);
            return new vtkVolumeRayCastFunction(ptr, false);
        }

        /// <summary>
        /// _cleanup is set only after SetNativePointer returns, so a throw in either step makes the
        /// finally block call Dispose(true) before the exception propagates.
        /// </summary>
        public vtkVolumeRayCastFunction() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkVolumeRayCastFunction.vtkVolumeRayCastFunction_Create();
                this.SetNativePointer(ptr);
                _cleanup = true;
            }
            finally
            {
                if (!_cleanup)
                    this.Dispose(true);
            }
        }

        public vtkVolumeRayCastFunction([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;
        }

        /// <summary>
        /// Both arguments go unchanged to the base constructor; no conversion or zero check happens
        /// here.
        /// </summary>
        public vtkVolumeRayCastFunction(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkVolumeRayCastFunction__()
        {
        }
        /// <summary>
        /// With A_0 true, the empty dummy call runs and then base.Dispose(true) runs from the
        /// finally. With A_0 false, base.Dispose(false) runs.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    this.__dummyvtkVolumeRayCastFunction__();
                    return;
                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
