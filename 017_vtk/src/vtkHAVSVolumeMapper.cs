/*
 * Exposes a native vtkHAVSVolumeMapper through managed methods. Each method takes the pointer from
 * GetNativePointer, converts it with MarshalAsvtkHAVSVolumeMapper, throws ApplicationException
 * when that gives zero, and only then calls the matching native entry point. An instance can be
 * built three ways: by creating a native object, by adopting an existing pointer, or by skipping
 * creation. Dispose passes the same flag on to the base class. These methods read and write no
 * managed fields, so once a native pointer is set they can be called in any order.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkHAVSVolumeMapper : vtkUnstructuredGridVolumeMapper
    {

        /// <summary>
        /// The native ANSI name is copied into a managed string. A zero pointer from the native
        /// call gives null rather than an exception.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkHAVSVolumeMapper_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// Wraps the pointer returned by the native call in a new managed object, passing false as
        /// bConst.
        /// </summary>
        public vtkHAVSVolumeMapper NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkHAVSVolumeMapper_NewInstance(pNative);
            return new vtkHAVSVolumeMapper(ptr, false);
        }

        /// <summary>
        /// Converts in two steps. The first, as a vtkObject, throws on zero. The second, as this
        /// class, returns null on zero because the object is of another type. o must not be null,
        /// since its GetNativePointer is called directly.
        /// </summary>
        public static new vtkHAVSVolumeMapper SafeDownCast(vtkObject o)
        {
            IntPtr pThis = o.GetNativePointer();
            IntPtr pNative;

            pNative = MarshalAsvtkObject(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pNative);
            if (ptr == IntPtr.Zero)
                return null;
            return new vtkHAVSVolumeMapper(ptr, false);
        }

        /// <summary>
        /// The int reaches the native call unchanged; no range check is made on this side.
        /// </summary>
        public void SetLevelOfDetailMethod(int arg0)
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkHAVSVolumeMapper_SetLevelOfDetailMethod(pNative, arg0);
        }

        public void SetLevelOfDetailMethodField()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkHAVSVolumeMapper_SetLevelOfDetailMethodField(pNative);
        }

        public void SetLevelOfDetailMethodArea()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkHAVSVolumeMapper_SetLevelOfDetailMethodArea(pNative);
        }

        public void SetKBufferSizeTo2()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkHAVSVolumeMapper_SetKBufferSizeTo2(pNative);
        }

        public void SetKBufferSizeTo6()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkHAVSVolumeMapper.MarshalAsvtkHAVSVolumeMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkHAVSVolumeMapper_SetKBufferSizeTo6(pNative);
        }

        /// <summary>
        /// _cleanup turns true only after SetNativePointer returns. If either the native create
        /// call or SetNativePointer throws, the finally block disposes the half-built object, and
        /// the exception still propagates.
        /// </summary>
        public vtkHAVSVolumeMapper() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkHAVSVolumeMapper.vtkHAVSVolumeMapper_Create();
                this.SetNativePointer(ptr);
                _cleanup = true;
            }
            finally
            {
                if (!_cleanup)
                    this.Dispose(true);
            }
        }

        public vtkHAVSVolumeMapper([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;

        }

        public vtkHAVSVolumeMapper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkHAVSVolumeMapper__()
        {
        }
        /// <summary>
        /// When A_0 is true, the empty dummy method runs, and the return still triggers the
        /// finally, so base.Dispose(true) runs. Otherwise base.Dispose(false) runs. Either way the
        /// base is called exactly once with the same flag.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {




                    this.__dummyvtkHAVSVolumeMapper__();
                    return;

                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
