/*
 * Wraps a native sinusoid image source as a managed class derived from vtkImageAlgorithm. Every
 * instance member maps m_instance through Module1.agi, throws ApplicationException on null, then
 * passes its arguments unchanged to one entry point; the wrapper stores no parameters of its own.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageSinusoidSource : vtkImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            var __ptr = global::Module1.agi((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.kp((global::vtkObjectBase*) __ptr);
            return Marshal.PtrToStringAnsi(new IntPtr((void*) __ret));
        }

        public new unsafe vtkImageSinusoidSource NewInstance()
        {
            var __ptr = global::Module1.agi((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.agj(__ptr);
            return new vtkImageSinusoidSource(new IntPtr((void*) __ret), false);
        }

        public static new unsafe vtkImageSinusoidSource SafeDownCast(vtkObject o)
        {
            // A null o throws NullReferenceException at this cast-and-call; a null from jy throws
            // ApplicationException.
            var __obj = global::Module1.jy((global::vtkObjectBase*) ((vtkObjectBase) o).GetNativePointer().ToPointer());
            if (__obj == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.agi((global::vtkObjectBase*) __obj);
            return new vtkImageSinusoidSource(new IntPtr((void*) __ret), false);
        }

        /// <summary>
        /// The six bounds go to agl in the order written, first parameter xMinx: SetWholeExtent(0,
        /// 63, 0, 63, 0, 0) passes 0, 63, 0, 63, 0, 0. No check that a minimum is at most its
        /// maximum is made here.
        /// </summary>
        public unsafe void SetWholeExtent(int xMinx, int xMax, int yMin, int yMax, int zMin, int zMax)
        {
            var __ptr = global::Module1.agi((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.agl(__ptr, xMinx, xMax, yMin, yMax, zMin, zMax);
        }

        /// <summary>
        /// The three components reach agm as given; the managed side neither normalizes them nor
        /// rejects an all-zero vector.
        /// </summary>
        public unsafe void SetDirection(double arg0, double arg1, double arg2)
        {
            var __ptr = global::Module1.agi((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.agm(__ptr, arg0, arg1, arg2);
        }

        public unsafe vtkImageSinusoidSource() : base(false)
        {
            // The flag turns true only after agk and SetNativePointer both return; otherwise
            // base.Dispose(true) runs in the finally block and the exception propagates.
            var __isAllocSuccess = false;
            try
            {
                var __ret = global::Module1.agk();
                SetNativePointer(new IntPtr((void*) __ret));
                __isAllocSuccess = true;
            }
            finally
            {
                if (!__isAllocSuccess) base.Dispose(true);
            }
        }

        public vtkImageSinusoidSource(bool donothing) : base (donothing)
        {
        }

        public vtkImageSinusoidSource(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }
    }
}
