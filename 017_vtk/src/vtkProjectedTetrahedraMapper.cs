/*
 * Exposes a native vtkProjectedTetrahedraMapper through managed calls. Each call converts the
 * stored native pointer with MarshalAsvtkProjectedTetrahedraMapper and throws ApplicationException
 * on a zero result before any native call. Besides the name, new-instance and downcast helpers, it
 * offers a static color-mapping call that takes three wrapped objects and passes only their native
 * pointers on.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public partial class vtkProjectedTetrahedraMapper : vtkUnstructuredGridVolumeMapper
    {

        public string GetClassName()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkProjectedTetrahedraMapper.MarshalAsvtkProjectedTetrahedraMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            // PtrToStringAnsi copies the native bytes, up to the terminating zero, into a new
            // managed string.
            IntPtr p = vtkProjectedTetrahedraMapper_GetClassName(pNative);
            string ret = Marshal.PtrToStringAnsi(p);
            return ret;
        }

        public vtkProjectedTetrahedraMapper NewInstance()
        {
            IntPtr pThis = this.GetNativePointer();
            IntPtr pNative;

            pNative = vtkProjectedTetrahedraMapper.MarshalAsvtkProjectedTetrahedraMapper(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkProjectedTetrahedraMapper_NewInstance(pNative);
            return new vtkProjectedTetrahedraMapper(ptr, false);
        }

        /// <summary>
        /// The vtkObject conversion is checked for zero and throws. The result of the second,
        /// class-specific conversion is wrapped as returned. A null o fails with
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static new vtkProjectedTetrahedraMapper SafeDownCast(vtkObject o)
        {
            IntPtr pThis = o.GetNativePointer();
            IntPtr pNative;

            pNative = MarshalAsvtkObject(pThis);

            if (pNative == IntPtr.Zero)
                throw new ApplicationException("Could not downcast pointer to native class.");

            IntPtr ptr = vtkProjectedTetrahedraMapper.MarshalAsvtkProjectedTetrahedraMapper(pNative);
            return new vtkProjectedTetrahedraMapper(ptr, false);
        }

        /// <summary>
        /// Needs no instance. The three arguments are converted and checked in order: colors,
        /// property, scalars. The first failing one throws before the native call, so nothing is
        /// mapped. A null argument fails at its own GetNativePointer call.
        /// </summary>
        public static void MapScalarsToColors(vtkDataArray colors, vtkVolumeProperty property, vtkDataArray scalars)
        {
            IntPtr pcolors = ((vtkObjectBase)colors).GetNativePointer();
            IntPtr pcolorsNative;
            pcolorsNative = MarshalAsvtkDataArray(pcolors);
            if (pcolorsNative == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr pproperty = ((vtkObjectBase)property).GetNativePointer();
            IntPtr ppropertyNative;
            ppropertyNative = MarshalAsvtkVolumeProperty(pproperty);
            if (ppropertyNative == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr pscalars = ((vtkObjectBase)scalars).GetNativePointer();
            IntPtr pscalarsNative;
            pscalarsNative = MarshalAsvtkDataArray(pscalars);
            if (pscalarsNative == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Arguments reach the native side in the same order as the managed parameters: colors,
            // property, then scalars.
            vtkProjectedTetrahedraMapper_MapScalarsToColors(pcolorsNative, ppropertyNative, pscalarsNative);
        }

        /// <summary>
        /// If creation throws, _cleanup stays false, and Dispose(true) releases what was set before
        /// the exception leaves the constructor.
        /// </summary>
        public vtkProjectedTetrahedraMapper() : base(false)
        {
            bool _cleanup = false;
            try
            {
                IntPtr ptr = vtkProjectedTetrahedraMapper.vtkProjectedTetrahedraMapper_Create();
                this.SetNativePointer(ptr);
                _cleanup = true;
            }
            finally
            {
                if (!_cleanup)
                    this.Dispose(true);
            }
        }

        public vtkProjectedTetrahedraMapper([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
            return;

        }

        public vtkProjectedTetrahedraMapper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void __dummyvtkProjectedTetrahedraMapper__()
        {
        }
        /// <summary>
        /// The return inside try does not skip the finally, so disposing always reaches
        /// base.Dispose(true) after the empty dummy call.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {




                    this.__dummyvtkProjectedTetrahedraMapper__();
                    return;

                }
                finally { base.Dispose(true); }
            }
            base.Dispose(false);
        }
    }
}
