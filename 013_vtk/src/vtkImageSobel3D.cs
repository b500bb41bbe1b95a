/*
 * Exposes the vtkImageSobel3D class to managed code as a subclass of vtkImageSpatialAlgorithm,
 * keeping its native pointer in the inherited m_instance. GetClassName and NewInstance each pass
 * that pointer through Module1.agt and throw ApplicationException on zero before the call that
 * does the work. The parameterless constructor obtains a pointer from Module1.agv, and Dispose
 * forwards the disposing flag to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageSobel3D : vtk.vtkImageSpatialAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkImageSobel3D* nativeThis;
            // A zero from agt throws before the string read, so the name is read only through a
            // pointer that passed this check.
            if ((nativeThis = global::Module1.agt((global::vtkObjectBase*)m_instance)) == (global::vtkImageSobel3D*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Marshal.PtrToStringAnsi copies the bytes up to the first null into a new managed
            // string.
            return Marshal.PtrToStringAnsi((IntPtr)global::Module1.kp((global::vtkObjectBase*)nativeThis));
        }
        public unsafe vtk.vtkImageSobel3D NewInstance()
        {
            global::vtkImageSobel3D* nativeThis;
            if ((nativeThis = global::Module1.agt((global::vtkObjectBase*)m_instance)) == (global::vtkImageSobel3D*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from Module1.agu is wrapped in a new managed object with false as the
            // second constructor argument.
            return new vtk.vtkImageSobel3D((IntPtr)global::Module1.agu(((global::vtkImageSobel3D*)nativeThis)), false);
        }
        public static unsafe vtk.vtkImageSobel3D SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* nativeObject;
            // The pointer of o goes through Module1.jy first, and only a nonzero result is passed
            // to agt for the new wrapper.
            if ((nativeObject = global::Module1.jy((global::vtkObjectBase*)o.GetNativePointer())) == (global::vtkObject*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return new vtk.vtkImageSobel3D((IntPtr)global::Module1.agt(((global::vtkObjectBase*)nativeObject)), false);
        }
        public unsafe vtkImageSobel3D() : base(false)
        {
            // If agv or SetNativePointer throws, constructed stays false and Dispose(true) runs in
            // the finally block, and the exception then continues to the caller.
            bool constructed = false;
            try
            {
                SetNativePointer((IntPtr)global::Module1.agv());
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
        public vtkImageSobel3D(bool donothing) : base(donothing)
        {
        }

        public vtkImageSobel3D(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // Because the finally block still executes, base.Dispose(true) runs for
                    // disposing calls, and only non-disposing calls reach the line below.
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
