/*
 * Exposes a native vtkVolumeRayCastCompositeFunction through managed methods. Each method converts
 * the stored pointer with MarshalAsvtkVolumeRayCastCompositeFunction, throws ApplicationException
 * on zero, and then calls the matching native function. The composite method is chosen by one of
 * two argument-free setters and read back as text. The class derives from
 * vtkVolumeRayCastFunction.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkVolumeRayCastCompositeFunction : vtkVolumeRayCastFunction
    {

        /// <summary>
        /// A zero conversion result throws before the native name call. The returned ANSI text is
        /// copied into a managed string.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeRayCastCompositeFunction.MarshalAsvtkVolumeRayCastCompositeFunction(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkVolumeRayCastCompositeFunction_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// The managed object made here wraps the native pointer with bConst false and is separate
        /// from this one.
        /// </summary>
        public vtkVolumeRayCastCompositeFunction NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeRayCastCompositeFunction.MarshalAsvtkVolumeRayCastCompositeFunction(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkVolumeRayCastCompositeFunction_NewInstance(pNative);
            return new vtkVolumeRayCastCompositeFunction(ptr, false);
        }

        /// <summary>
        /// The first conversion, as vtkObject, throws on zero, and the class-specific conversion's
        /// result is wrapped with bConst false. A null o throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public static new vtkVolumeRayCastCompositeFunction SafeDownCast(vtkObject o)
        {
            IntPtr pThis = o.GetNativePointer();
            IntPtr pNative;

            pNative = MarshalAsvtkObject(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkVolumeRayCastCompositeFunction.MarshalAsvtkVolumeRayCastCompositeFunction(pNative);
            return new vtkVolumeRayCastCompositeFunction(ptr, false);
        }

        /// <summary>
        /// Selecting the method takes no value. Calling this or the classify-first setter picks one
        /// of the two choices exposed here.
        /// </summary>
        public void SetCompositeMethodToInterpolateFirst()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeRayCastCompositeFunction.MarshalAsvtkVolumeRayCastCompositeFunction(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkVolumeRayCastCompositeFunction_SetCompositeMethodToInterpolateFirst(pNative);
        }

        public void SetCompositeMethodToClassifyFirst()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeRayCastCompositeFunction.MarshalAsvtkVolumeRayCastCompositeFunction(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkVolumeRayCastCompositeFunction_SetCompositeMethodToClassifyFirst(pNative);
        }

        /// <summary>
        /// Each call converts the pointer afresh and copies the native text into a new managed
        /// string; a zero native pointer gives null.
        /// </summary>
        public string GetCompositeMethodAsString()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeRayCastCompositeFunction.MarshalAsvtkVolumeRayCastCompositeFunction(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkVolumeRayCastCompositeFunction_GetCompositeMethodAsString(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// If creating the native object or setting its pointer throws, _cleanup is still false,
        /// and the finally block calls Dispose(true) before the exception moves on.
        /// </summary>
        public vtkVolumeRayCastCompositeFunction() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkVolumeRayCastCompositeFunction.vtkVolumeRayCastCompositeFunction_Create();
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
        /// Skips native creation; donothing is only passed on to the base constructor.
        /// </summary>
        public vtkVolumeRayCastCompositeFunction([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;

        }

        public vtkVolumeRayCastCompositeFunction(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkVolumeRayCastCompositeFunction__()
        {
        }
        /// <summary>
        /// Calls base.Dispose once: with true after the empty dummy call when A_0 is true, and with
        /// false otherwise. The return inside try does not bypass the finally.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {




                    this.__dummyvtkVolumeRayCastCompositeFunction__();
                    return;

                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
