/*
 * Provides the managed vtkImageStencil class, derived from vtkThreadedImageAlgorithm, whose
 * methods act on the native object behind the inherited m_instance. Each instance method first
 * passes m_instance through Module1.agz and throws ApplicationException when that gives zero, then
 * makes one further Module1 call. The background value is passed across as a double in both
 * directions. GetStencil and GetBackgroundInput return native pointers wrapped in new managed
 * objects.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageStencil : vtk.vtkThreadedImageAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkImageStencil* nativeThis;
            // The same agz check opens every instance method in this class, so none of them passes
            // a zero pointer to its second native call.
            if ((nativeThis = global::Module1.agz((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer returned by the native call is copied into a managed string, and a zero
            // pointer gives null.
            return Marshal.PtrToStringAnsi((IntPtr)global::Module1.kp((global::vtkObjectBase*)nativeThis));
        }
        public unsafe vtk.vtkImageStencil NewInstance()
        {
            global::vtkImageStencil* nativeThis;
            if ((nativeThis = global::Module1.agz((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from Module1.aha becomes a fresh wrapper, with false passed as the
            // second constructor argument.
            return new vtk.vtkImageStencil((IntPtr)global::Module1.aha(((global::vtkImageStencil*)nativeThis)), false);
        }
        public static unsafe vtk.vtkImageStencil SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* nativeObject;
            // Only a nonzero result from Module1.jy goes on to agz, and agz's result becomes the
            // pointer of the new wrapper.
            if ((nativeObject = global::Module1.jy((global::vtkObjectBase*)o.GetNativePointer())) == (global::vtkObject*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return new vtk.vtkImageStencil((IntPtr)global::Module1.agz(((global::vtkObjectBase*)nativeObject)), false);
        }
        public unsafe vtk.vtkImageStencilData GetStencil()
        {
            global::vtkImageStencil* nativeThis;
            if ((nativeThis = global::Module1.agz((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // A new vtkImageStencilData wrapper is made on each call, so two calls return
            // different managed objects even when the native pointer is the same, and reference
            // equality between them is false.
            return new vtk.vtkImageStencilData((IntPtr)global::Module1.ahe(((global::vtkImageStencil*)nativeThis)), false);
        }
        public unsafe vtk.vtkImageData GetBackgroundInput()
        {
            global::vtkImageStencil* nativeThis;
            if ((nativeThis = global::Module1.agz((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The result of Module1.ahf is wrapped as a vtkImageData with false as the second
            // argument, and like GetStencil this creates a new wrapper per call.
            return new vtk.vtkImageData((IntPtr)global::Module1.ahf(((global::vtkImageStencil*)nativeThis)), false);
        }
        public unsafe void SetBackgroundValue(double val)
        {
            global::vtkImageStencil* nativeThis;
            if ((nativeThis = global::Module1.agz((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // val is forwarded unchanged as a double, with no range check on the managed side.
            global::Module1.ahb(((global::vtkImageStencil*)nativeThis), val);
        }
        public unsafe double GetBackgroundValue()
        {
            global::vtkImageStencil* nativeThis;
            if ((nativeThis = global::Module1.agz((global::vtkObjectBase*)m_instance)) == (global::vtkImageStencil*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The double from Module1.ahc is returned as is, with no managed conversion.
            return global::Module1.ahc(((global::vtkImageStencil*)nativeThis));
        }
        public unsafe vtkImageStencil() : base(false)
        {
            // If ahd or SetNativePointer throws, constructed stays false and the finally block
            // disposes the object before the exception propagates.
            bool constructed = false;
            try
            {
                SetNativePointer((IntPtr)global::Module1.ahd());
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
        public vtkImageStencil(bool donothing) : base(donothing)
        {
        }

        public vtkImageStencil(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // The finally block runs in spite of this return, so base.Dispose(true) is
                    // called and the call below is reached only when disposing is false.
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
