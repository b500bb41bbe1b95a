/*
 * Exposes a native vtkVolumeProMapper through managed methods. Each method converts the stored
 * pointer with MarshalAsvtkVolumeProMapper, throws ApplicationException if that gives zero, and
 * then forwards to the matching native call. Blend mode and cursor type are each chosen through
 * argument-free setters, and each group has a getter that returns text from the native side.
 * Construction and disposal follow the same create, adopt or skip pattern.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkVolumeProMapper : vtkVolumeMapper
    {

        /// <summary>
        /// The name comes back as a native pointer and is copied by PtrToStringAnsi into a managed
        /// string.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkVolumeProMapper_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// Wraps the pointer from the native new-instance call in a fresh managed object with
        /// bConst false; this object is left as it is.
        /// </summary>
        public vtkVolumeProMapper NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkVolumeProMapper_NewInstance(pNative);
            return new vtkVolumeProMapper(ptr, false);
        }

        /// <summary>
        /// A null o throws NullReferenceException at GetNativePointer. A zero vtkObject conversion
        /// throws ApplicationException, and the class-specific result is wrapped with bConst false.
        /// </summary>
        public static new vtkVolumeProMapper SafeDownCast(vtkObject o)
        {
            IntPtr pThis = o.GetNativePointer();
            IntPtr pNative;

            pNative = MarshalAsvtkObject(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pNative);
            return new vtkVolumeProMapper(ptr, false);
        }

        /// <summary>
        /// Each of the three blend-mode setters takes no argument, so the mode is fixed by which
        /// method is called rather than by a value.
        /// </summary>
        public void SetBlendModeToComposite()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkVolumeProMapper_SetBlendModeToComposite(pNative);
        }

        public void SetBlendModeToMaximumIntensity()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkVolumeProMapper_SetBlendModeToMaximumIntensity(pNative);
        }

        public void SetBlendModeToMinimumIntensity()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkVolumeProMapper_SetBlendModeToMinimumIntensity(pNative);
        }

        /// <summary>
        /// Returns the blend mode as text from the native side. PtrToStringAnsi gives null if the
        /// native call returns a zero pointer.
        /// </summary>
        public string GetBlendModeAsString()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkVolumeProMapper_GetBlendModeAsString(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// The two cursor-type setters follow the same pattern as the blend-mode ones: no argument,
        /// one fixed choice per method.
        /// </summary>
        public void SetCursorTypeToCrossHair()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkVolumeProMapper_SetCursorTypeToCrossHair(pNative);
        }

        public void SetCursorTypeToPlane()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            vtkVolumeProMapper_SetCursorTypeToPlane(pNative);
        }

        /// <summary>
        /// The cursor type comes back as ANSI text, copied into a new managed string on each call.
        /// </summary>
        public string GetCursorTypeAsString()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkVolumeProMapper.MarshalAsvtkVolumeProMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr p = vtkVolumeProMapper_GetCursorTypeAsString(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        /// <summary>
        /// _cleanup goes true only after SetNativePointer returns. If the create or set step
        /// throws, the finally block calls Dispose(true), and the exception still leaves the
        /// constructor.
        /// </summary>
        public vtkVolumeProMapper() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkVolumeProMapper.vtkVolumeProMapper_Create();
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
        /// Hands donothing to the base and returns at once, creating no native object.
        /// </summary>
        public vtkVolumeProMapper([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;

        }

        public vtkVolumeProMapper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkVolumeProMapper__()
        {
        }
        /// <summary>
        /// The disposing branch returns from inside try, but the finally still runs
        /// base.Dispose(true). The other branch calls base.Dispose(false), so the base sees the
        /// same flag exactly once.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {

                    this.__dummyvtkVolumeProMapper__();
                    return;

                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
