/*
 * Wraps a native separable-convolution object as a managed class derived from
 * vtkImageDecomposeFilter, exposing only type-name lookup, instance creation, downcasting and
 * construction. Each path maps a native pointer through Module1.afi, and the instance methods
 * throw ApplicationException when that gives null.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageSeparableConvolution : vtkImageDecomposeFilter
    {
        public new unsafe string GetClassName()
        {
            var __ptr = global::Module1.afi((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            // The name text at kp's returned address is copied by Marshal.PtrToStringAnsi into a
            // new managed string.
            var __ret = global::Module1.kp((global::vtkObjectBase*) __ptr);
            return Marshal.PtrToStringAnsi(new IntPtr((void*) __ret));
        }

        public new unsafe vtkImageSeparableConvolution NewInstance()
        {
            var __ptr = global::Module1.afi((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.afj(__ptr);
            return new vtkImageSeparableConvolution(new IntPtr((void*) __ret), false);
        }

        public static new unsafe vtkImageSeparableConvolution SafeDownCast(vtkObject o)
        {
            // A null o throws NullReferenceException at this cast-and-call; a null from jy throws
            // ApplicationException.
            var __obj = global::Module1.jy((global::vtkObjectBase*) ((vtkObjectBase) o).GetNativePointer().ToPointer());
            if (__obj == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.afi((global::vtkObjectBase*) __obj);
            return new vtkImageSeparableConvolution(new IntPtr((void*) __ret), false);
        }

        public unsafe vtkImageSeparableConvolution() : base(false)
        {
            // If afl or SetNativePointer throws, the flag stays false and base.Dispose(true) runs
            // before the exception leaves the constructor.
            var __isAllocSuccess = false;
            try
            {
                var __ret = global::Module1.afl();
                SetNativePointer(new IntPtr((void*) __ret));
                __isAllocSuccess = true;
            }
            finally
            {
                if (!__isAllocSuccess) base.Dispose(true);
            }
        }

        public vtkImageSeparableConvolution(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native address without allocating; NewInstance and SafeDownCast use it
        /// with bConst false.
        /// </summary>
        public vtkImageSeparableConvolution(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }
    }
}
