/*
 * Provides the managed vtkImageToImageStencil class, derived from the vtkImageStencilSource
 * wrapper, whose methods act on the native object behind m_instance. Each instance method first
 * passes m_instance through Module1.aio and throws ApplicationException on zero before its main
 * native call. SetInput also validates its vtkImageData argument through a separate Module1 call,
 * and does so first. GetClassName, NewInstance and SafeDownCast reuse the base class's names
 * without virtual, so the static type of the reference decides which version runs.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageToImageStencil : vtk.vtkImageStencilSource
    {
        public unsafe string GetClassName()
        {
            global::vtkImageToImageStencil* nativeThis;
            // A zero from aio throws before the name read, so only a pointer that passed this
            // check reaches the string call.
            if ((nativeThis = global::Module1.aio((global::vtkObjectBase*)m_instance)) == (global::vtkImageToImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Marshal.PtrToStringAnsi copies up to the first null byte into a new managed string.
            return Marshal.PtrToStringAnsi((IntPtr)global::Module1.kp((global::vtkObjectBase*)nativeThis));
        }
        public unsafe vtk.vtkImageToImageStencil NewInstance()
        {
            global::vtkImageToImageStencil* nativeThis;
            if ((nativeThis = global::Module1.aio((global::vtkObjectBase*)m_instance)) == (global::vtkImageToImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This hides the base NewInstance: through a vtkImageStencilSource-typed reference the
            // base method runs and returns the base wrapper type instead.
            return new vtk.vtkImageToImageStencil((IntPtr)global::Module1.aip(((global::vtkImageToImageStencil*)nativeThis)), false);
        }
        public static unsafe vtk.vtkImageToImageStencil SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* nativeObject;
            // o's pointer must give a nonzero result from Module1.jy, and that result is passed to
            // aio for the new wrapper's pointer.
            if ((nativeObject = global::Module1.jy((global::vtkObjectBase*)o.GetNativePointer())) == (global::vtkObject*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return new vtk.vtkImageToImageStencil((IntPtr)global::Module1.aio(((global::vtkObjectBase*)nativeObject)), false);
        }
        public unsafe void SetInput(vtk.vtkImageData input)
        {
            global::vtkImageToImageStencil* nativeThis;
            global::vtkImageData* nativeInput;
            // The input is checked before this object, so a rejected argument throws ahead of any
            // check on m_instance.
            if ((nativeInput = global::Module1.lj((global::vtkObjectBase*)input.GetNativePointer())) == (global::vtkImageData*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            if ((nativeThis = global::Module1.aio((global::vtkObjectBase*)m_instance)) == (global::vtkImageToImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.air runs only after both the input and this object's pointer have passed
            // their checks.
            global::Module1.air(((global::vtkImageToImageStencil*)nativeThis), nativeInput);
        }
        public unsafe vtk.vtkImageData GetInput()
        {
            global::vtkImageToImageStencil* nativeThis;
            if ((nativeThis = global::Module1.aio((global::vtkObjectBase*)m_instance)) == (global::vtkImageToImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // A new vtkImageData wrapper is built on each call, so it is not reference-equal to
            // the object earlier passed to SetInput.
            return new vtk.vtkImageData((IntPtr)global::Module1.ais(((global::vtkImageToImageStencil*)nativeThis)), false);
        }
        public unsafe void ThresholdByUpper(double thresh)
        {
            global::vtkImageToImageStencil* nativeThis;
            if ((nativeThis = global::Module1.aio((global::vtkObjectBase*)m_instance)) == (global::vtkImageToImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // thresh is forwarded unchanged to Module1.ait, which is separate from the function
            // used by vtkImageThreshold's method of the same name.
            global::Module1.ait(((global::vtkImageToImageStencil*)nativeThis), thresh);
        }
        public unsafe void ThresholdByLower(double thresh)
        {
            global::vtkImageToImageStencil* nativeThis;
            if ((nativeThis = global::Module1.aio((global::vtkObjectBase*)m_instance)) == (global::vtkImageToImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The downcast pointer and thresh go to Module1.aiu, with no managed range check.
            global::Module1.aiu(((global::vtkImageToImageStencil*)nativeThis), thresh);
        }
        public unsafe void ThresholdBetween(double lower, double upper)
        {
            global::vtkImageToImageStencil* nativeThis;
            if ((nativeThis = global::Module1.aio((global::vtkObjectBase*)m_instance)) == (global::vtkImageToImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // lower and upper reach Module1.aiv in the order given, and the managed side does not
            // check that lower is not greater than upper.
            global::Module1.aiv(((global::vtkImageToImageStencil*)nativeThis), lower, upper);
        }
        public unsafe vtkImageToImageStencil() : base(false)
        {
            // If aiq or SetNativePointer throws, constructed stays false and the finally block
            // disposes the object before the exception propagates.
            bool constructed = false;
            try
            {
                SetNativePointer((IntPtr)global::Module1.aiq());
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    Dispose(true);
                }
            }
        }
        public vtkImageToImageStencil(bool donothing) : base(donothing)
        {
        }

        public vtkImageToImageStencil(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // The finally block runs after this return, so disposing calls reach
                    // base.Dispose(true), and only disposing == false falls through to the line
                    // below.
                    return;
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            base.Dispose(false);
        }
    }
}
