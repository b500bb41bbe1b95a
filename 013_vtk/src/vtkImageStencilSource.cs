/*
 * Wraps a native object in the managed vtkImageStencilSource class, derived from vtkAlgorithm,
 * through the inherited m_instance pointer. Its methods pass m_instance through Module1.ahq and
 * throw ApplicationException on a zero result before their main native call. SetOutput also checks
 * its argument through a separate Module1 call before it touches this object. GetOutput returns
 * the native output pointer in a new vtkImageStencilData wrapper.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageStencilSource : vtk.vtkAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkImageStencilSource* nativeThis;
            // A zero from ahq throws here, so the name read below only runs for a pointer that
            // passed the check.
            if ((nativeThis = global::Module1.ahq((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencilSource*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Marshal.PtrToStringAnsi copies up to the first null byte into a new managed string.
            return Marshal.PtrToStringAnsi((IntPtr)global::Module1.kp((global::vtkObjectBase*)nativeThis));
        }
        public unsafe vtk.vtkImageStencilSource NewInstance()
        {
            global::vtkImageStencilSource* nativeThis;
            if ((nativeThis = global::Module1.ahq((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencilSource*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Each call wraps the pointer from Module1.ahr in a new object, passing false as the
            // second constructor argument.
            return new vtk.vtkImageStencilSource((IntPtr)global::Module1.ahr(((global::vtkImageStencilSource*)nativeThis)), false);
        }
        public static unsafe vtk.vtkImageStencilSource SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* nativeObject;
            // o's pointer has to give a nonzero result from Module1.jy, and that result is passed
            // to ahq to get the new wrapper's pointer.
            if ((nativeObject = global::Module1.jy((global::vtkObjectBase*)o.GetNativePointer())) == (global::vtkObject*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return new vtk.vtkImageStencilSource((IntPtr)global::Module1.ahq(((global::vtkObjectBase*)nativeObject)), false);
        }
        public unsafe void SetOutput(vtk.vtkImageStencilData output)
        {
            global::vtkImageStencilSource* nativeThis;
            global::vtkImageStencilData* nativeOutput;
            // The argument is checked before this object, so a rejected output throws even when
            // this object's own pointer is valid.
            if ((nativeOutput = global::Module1.lr((global::vtkObjectBase*)output.GetNativePointer())) == (global::vtkImageStencilData*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            if ((nativeThis = global::Module1.ahq((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencilSource*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The call runs only after both pointers have passed their checks.
            global::Module1.aht(((global::vtkImageStencilSource*)nativeThis), nativeOutput);
        }
        public unsafe vtk.vtkImageStencilData GetOutput()
        {
            global::vtkImageStencilSource* nativeThis;
            if ((nativeThis = global::Module1.ahq((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencilSource*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // A new vtkImageStencilData wrapper is created on every call, so the result is not
            // reference-equal to an object earlier passed to SetOutput.
            return new vtk.vtkImageStencilData((IntPtr)global::Module1.ahu(((global::vtkImageStencilSource*)nativeThis)), false);
        }
        public unsafe vtkImageStencilSource() : base(false)
        {
            // If ahs or SetNativePointer throws, constructed remains false, Dispose(true) runs in
            // the finally block, and the exception still propagates.
            bool constructed = false;
            try
            {
                SetNativePointer((IntPtr)global::Module1.ahs());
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
        public vtkImageStencilSource(bool donothing) : base(donothing)
        {
        }

        public vtkImageStencilSource(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // The finally block runs after this return, so disposing calls reach
                    // base.Dispose(true), and the line below handles only disposing == false.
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
