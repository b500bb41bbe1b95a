/*
 * Wraps a native 3D shrink object as a managed class derived from vtkThreadedImageAlgorithm. Each
 * instance member maps m_instance through Module1.afz, throws ApplicationException on null, and
 * forwards its int argument or return value unchanged. SetAveraging and GetAveraging use different
 * entry points, agd and agb, and nothing is cached in managed fields, so GetAveraging reports
 * whatever the native object holds at call time. SetMean, SetMinimum, SetMaximum and SetMedian
 * each reach their own entry point, and this wrapper does nothing to make them exclusive of one
 * another.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageShrink3D : vtkThreadedImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.kp((global::vtkObjectBase*) __ptr);
            return Marshal.PtrToStringAnsi(new IntPtr((void*) __ret));
        }

        public new unsafe vtkImageShrink3D NewInstance()
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.aga(__ptr);
            return new vtkImageShrink3D(new IntPtr((void*) __ret), false);
        }

        public static new unsafe vtkImageShrink3D SafeDownCast(vtkObject o)
        {
            // A null o throws NullReferenceException here; a null from jy throws
            // ApplicationException before afz runs.
            var __obj = global::Module1.jy((global::vtkObjectBase*) ((vtkObjectBase) o).GetNativePointer().ToPointer());
            if (__obj == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.afz((global::vtkObjectBase*) __obj);
            return new vtkImageShrink3D(new IntPtr((void*) __ret), false);
        }

        /// <summary>
        /// arg0 passes to agd as an int with no range check; SetAveraging(1) followed by
        /// GetAveraging() calls agd then agb, and the second result comes from agb alone.
        /// </summary>
        public unsafe void SetAveraging(int arg0)
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.agd(__ptr, arg0);
        }

        public unsafe int GetAveraging()
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            // The int from agb is returned directly with no conversion.
            return global::Module1.agb(__ptr);
        }

        /// <summary>
        /// Like the three setters after it, takes a plain int rather than a bool, so any value,
        /// including negatives, is forwarded unchanged to its entry point: age here, then agf, agg
        /// and agh.
        /// </summary>
        public unsafe void SetMean(int arg0)
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.age(__ptr, arg0);
        }

        public unsafe void SetMinimum(int arg0)
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.agf(__ptr, arg0);
        }

        public unsafe void SetMaximum(int arg0)
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.agg(__ptr, arg0);
        }

        public unsafe void SetMedian(int arg0)
        {
            var __ptr = global::Module1.afz((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.agh(__ptr, arg0);
        }

        public unsafe vtkImageShrink3D() : base(false)
        {
            // If agc or SetNativePointer throws, the flag stays false and the finally block
            // disposes the partial object before the exception propagates.
            var __isAllocSuccess = false;
            try
            {
                var __ret = global::Module1.agc();
                SetNativePointer(new IntPtr((void*) __ret));
                __isAllocSuccess = true;
            }
            finally
            {
                if (!__isAllocSuccess) base.Dispose(true);
            }
        }

        public vtkImageShrink3D(bool donothing) : base (donothing)
        {
        }

        public vtkImageShrink3D(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }
    }
}
