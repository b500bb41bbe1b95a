/*
 * Wraps a native hyper-octree points grabber, the object passed as the last argument to
 * vtkHyperOctree's GetPointsOnFace, GetPointsOnEdge, GetPointsOnParentEdge and their 2D forms.
 * Each instance method casts m_instance to the native grabber type, throws ApplicationException
 * when that pointer is zero, and forwards the call. Construction allocates a native object through
 * Native.vtkHyperOctreePointsGrabber_New, while the IntPtr constructor only wraps one that already
 * exists.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public unsafe class vtkHyperOctreePointsGrabber : vtkObject
    {
        public new string GetClassName()
        {
            global::vtkHyperOctreePointsGrabber* cppCall = (global::vtkHyperOctreePointsGrabber*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn0 = cppCall->GetClassName();
            IntPtr stringReturn0 = new IntPtr(tempReturn0);
            return Marshal.PtrToStringAnsi(stringReturn0);
        }

        public vtkHyperOctreePointsGrabber NewInstance()
        {
            global::vtkHyperOctreePointsGrabber* cppCall = (global::vtkHyperOctreePointsGrabber*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreePointsGrabber* tempReturn0 = cppCall->NewInstance();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctreePointsGrabber ret0 = new vtkHyperOctreePointsGrabber(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Returns the native grabber's dimension as is; no range is checked on the managed side.
        /// </summary>
        public int GetDimension()
        {
            global::vtkHyperOctreePointsGrabber* cppCall = (global::vtkHyperOctreePointsGrabber*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return cppCall->GetDimension();
        }

        /// <summary>
        /// Passes false to the base constructor, then creates the native object; a throw before
        /// success is set leaves it false, so the finally block disposes the partial wrapper and
        /// the exception still reaches the caller.
        /// </summary>
        public vtkHyperOctreePointsGrabber() : base(false)
        {
            bool success = false;
            try
            {
                IntPtr native = new IntPtr(Native.vtkHyperOctreePointsGrabber_New());
                this.SetNativePointer(native);
                success = true;
            }
            finally
            {
                if (!success)
                {
                    this.Dispose(true);
                }
            }
        }

        public vtkHyperOctreePointsGrabber([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Used by NewInstance to wrap the pointer the native side returns, without creating
        /// another native object.
        /// </summary>
        public vtkHyperOctreePointsGrabber(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void MarshalDispose()
        {
        }

        /// <summary>
        /// On the explicit-dispose path MarshalDispose runs inside try so that base.Dispose(true)
        /// still runs if it throws; the finalizer path goes straight to base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    MarshalDispose();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
