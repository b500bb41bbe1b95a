/*
 * Wraps a native object behind the managed vtkImageSkeleton2D class, which derives from
 * vtkImageIterateFilter and reaches the native side through the inherited m_instance pointer.
 * GetClassName and NewInstance each pass m_instance through Module1.agn and throw
 * ApplicationException when that gives zero, before any other native call is made. An instance
 * either gets a new pointer from Module1.agp or adopts one handed to a constructor, and disposal
 * passes the disposing flag through to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageSkeleton2D : vtk.vtkImageIterateFilter
    {
        public unsafe string GetClassName()
        {
            global::vtkImageSkeleton2D* nativeThis;
            // A zero result here ends the method before the string read below, so no pointer from
            // a failed downcast reaches the marshaller.
            if ((nativeThis = global::Module1.agn((global::vtkObjectBase*)m_instance)) == (global::vtkImageSkeleton2D*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Marshal.PtrToStringAnsi copies bytes up to the first null into a new managed string,
            // and it gives null for a zero pointer.
            return Marshal.PtrToStringAnsi((IntPtr)global::Module1.kp((global::vtkObjectBase*)nativeThis));
        }
        public unsafe vtk.vtkImageSkeleton2D NewInstance()
        {
            global::vtkImageSkeleton2D* nativeThis;
            if ((nativeThis = global::Module1.agn((global::vtkObjectBase*)m_instance)) == (global::vtkImageSkeleton2D*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Each call builds a fresh managed wrapper around the pointer from Module1.ago,
            // passing false as the second constructor argument.
            return new vtk.vtkImageSkeleton2D((IntPtr)global::Module1.ago(((global::vtkImageSkeleton2D*)nativeThis)), false);
        }
        public static unsafe vtk.vtkImageSkeleton2D SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* nativeObject;
            // The pointer of o goes through Module1.jy first, and only a nonzero result is passed
            // on to agn for the new wrapper.
            if ((nativeObject = global::Module1.jy((global::vtkObjectBase*)o.GetNativePointer())) == (global::vtkObject*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return new vtk.vtkImageSkeleton2D((IntPtr)global::Module1.agn(((global::vtkObjectBase*)nativeObject)), false);
        }
        public unsafe vtkImageSkeleton2D() : base(false)
        {
            // If agp or SetNativePointer throws, constructed stays false and the finally block
            // disposes this half-built object, and the exception still reaches the caller.
            bool constructed = false;
            try
            {
                SetNativePointer((IntPtr)global::Module1.agp());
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
        public vtkImageSkeleton2D(bool donothing) : base(donothing)
        {
        }

        public vtkImageSkeleton2D(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // The return inside try still runs the finally block, so a disposing call
                    // reaches base.Dispose(true) and skips the call below. Either way the base
                    // gets the same flag.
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
