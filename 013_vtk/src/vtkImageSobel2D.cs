/*
 * Gives managed code the vtkImageSobel2D class, derived from vtkImageSpatialAlgorithm, which holds
 * a native pointer in the inherited m_instance. The two instance methods pass that pointer through
 * Module1.agq and throw ApplicationException on a zero result, then make their own native call. A
 * new native object comes from Module1.ags in the parameterless constructor, while the other
 * constructors hand their arguments to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageSobel2D : vtk.vtkImageSpatialAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkImageSobel2D* nativeThis;
            // The check runs on every call rather than once, so a pointer replaced after
            // construction is still validated here.
            if ((nativeThis = global::Module1.agq((global::vtkObjectBase*)m_instance)) == (global::vtkImageSobel2D*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The returned pointer is copied into a new managed string, and a zero pointer yields
            // null from Marshal.PtrToStringAnsi.
            return Marshal.PtrToStringAnsi((IntPtr)global::Module1.kp((global::vtkObjectBase*)nativeThis));
        }
        public unsafe vtk.vtkImageSobel2D NewInstance()
        {
            global::vtkImageSobel2D* nativeThis;
            if ((nativeThis = global::Module1.agq((global::vtkObjectBase*)m_instance)) == (global::vtkImageSobel2D*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Each call wraps the pointer from Module1.agr in a new managed object, so repeated
            // calls give distinct wrappers.
            return new vtk.vtkImageSobel2D((IntPtr)global::Module1.agr(((global::vtkImageSobel2D*)nativeThis)), false);
        }
        public static unsafe vtk.vtkImageSobel2D SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* nativeObject;
            // Module1.jy must give a nonzero result for o's pointer, and that result is then
            // passed to agq to supply the new wrapper's pointer.
            if ((nativeObject = global::Module1.jy((global::vtkObjectBase*)o.GetNativePointer())) == (global::vtkObject*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return new vtk.vtkImageSobel2D((IntPtr)global::Module1.agq(((global::vtkObjectBase*)nativeObject)), false);
        }
        public unsafe vtkImageSobel2D() : base(false)
        {
            // A failure in ags or SetNativePointer leaves constructed false, so the finally block
            // disposes the object before the exception propagates.
            bool constructed = false;
            try
            {
                SetNativePointer((IntPtr)global::Module1.ags());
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
        public vtkImageSobel2D(bool donothing) : base(donothing)
        {
        }

        public vtkImageSobel2D(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // The finally block runs despite this return, so base.Dispose(true) is called
                    // and the false call below is reached only when disposing is false.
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
