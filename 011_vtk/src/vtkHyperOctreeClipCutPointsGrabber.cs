/*
 * Wraps a native points grabber, derived from vtkHyperOctreePointsGrabber, and gives managed
 * access to two helper objects it holds, a vtkOrderedTriangulator and a vtkPolygon. Each call
 * first downcasts m_instance to the native class through ext and throws ApplicationException on
 * zero. Pointers coming back from the native side are wrapped in new managed objects with bConst
 * false. The default constructor creates and registers the native object, and the other
 * constructors defer to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHyperOctreeClipCutPointsGrabber : vtkHyperOctreePointsGrabber
    {


        #region Methods

        /// <summary>
        /// The class name arrives as a native C string and is copied by PtrToStringAnsi; a zero
        /// pointer becomes null.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeClipCutPointsGrabber* ptr = ext.Downcast_vtkHyperOctreeClipCutPointsGrabber((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                sbyte* tmp = ext.vtkHyperOctreeClipCutPointsGrabber_GetClassName(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            string retVal = Marshal.PtrToStringAnsi(pointer);

            return retVal;
        }


        /// <summary>
        /// Clones at the native level and wraps the result, which is not checked for zero, in a new
        /// managed grabber.
        /// </summary>
        public vtkHyperOctreeClipCutPointsGrabber NewInstance()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeClipCutPointsGrabber* ptr = ext.Downcast_vtkHyperOctreeClipCutPointsGrabber((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeClipCutPointsGrabber* tmp = ext.vtkHyperOctreeClipCutPointsGrabber_NewInstance(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHyperOctreeClipCutPointsGrabber retVal = new vtkHyperOctreeClipCutPointsGrabber(pointer, false);

            return retVal;
        }


        /// <summary>
        /// A null o throws at GetNativePointer, and a non-vtkObject pointer throws at the first
        /// check.
        /// </summary>
        public static vtkHyperOctreeClipCutPointsGrabber SafeDownCast(vtkObject o)
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                IntPtr tmpPtr = o.GetNativePointer();
                ext.vtkObject* ptr = ext.Downcast_vtkObject((ext.vtkObjectBase*)tmpPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // Not checked for zero, so an object of another native class yields a wrapper
                // around a zero pointer.
                ext.vtkHyperOctreeClipCutPointsGrabber* tmp = ext.Downcast_vtkHyperOctreeClipCutPointsGrabber((ext.vtkObjectBase*)ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHyperOctreeClipCutPointsGrabber retVal = new vtkHyperOctreeClipCutPointsGrabber(pointer, false);

            return retVal;
        }


        /// <summary>
        /// Each call builds a new managed vtkOrderedTriangulator around the pointer the native
        /// grabber returns, so two calls give two distinct wrappers for one native pointer.
        /// </summary>
        public vtkOrderedTriangulator GetTriangulator()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeClipCutPointsGrabber* ptr = ext.Downcast_vtkHyperOctreeClipCutPointsGrabber((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkOrderedTriangulator* tmp = ext.vtkHyperOctreeClipCutPointsGrabber_GetTriangulator_01(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            // The pointer is wrapped without a zero check, so a grabber with no triangulator gives
            // a wrapper around zero rather than null.
            vtkOrderedTriangulator retVal = new vtkOrderedTriangulator(pointer, false);

            return retVal;
        }


        /// <summary>
        /// Like GetTriangulator, this creates a fresh vtkPolygon wrapper per call around the native
        /// pointer, with no zero check.
        /// </summary>
        public vtkPolygon GetPolygon()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeClipCutPointsGrabber* ptr = ext.Downcast_vtkHyperOctreeClipCutPointsGrabber((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkPolygon* tmp = ext.vtkHyperOctreeClipCutPointsGrabber_GetPolygon_01(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkPolygon retVal = new vtkPolygon(pointer, false);

            return retVal;
        }

        #endregion

        #region Life Cycle

        /// <summary>
        /// Native creation and registration happen after base(false); failure in either step leads
        /// to Dispose(true) and then the exception propagates.
        /// </summary>
        public vtkHyperOctreeClipCutPointsGrabber()
            : base(false)
        {
            bool ok = false;
            try
            {
                unsafe
                {
                    IntPtr tmpPtr = new IntPtr((void*)ext.vtkHyperOctreeClipCutPointsGrabber_New());
                    this.SetNativePointer(tmpPtr);
                }
                ok = true;
            }
            finally
            {
                if (!ok) Dispose(true);
            }
        }


        public vtkHyperOctreeClipCutPointsGrabber(bool donothing)
            : base(donothing)
        { }

        public vtkHyperOctreeClipCutPointsGrabber(IntPtr native, bool bConst)
            : base(native, bConst)
        {}
        #endregion

        #region Helper methods

        private void __AutoDocMethod()
        {
        }

        #endregion

        #region IDispose

        /// <summary>
        /// Nothing is released here; the finally block always hands control to base.Dispose with
        /// the same flag.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                    // called via myClass.Dispose(); 
                    // OR called via using with new({})
                }
                else
                {
                    // called via finalizer only
                    // you cannot rely on any managed objects beyond this point.
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }


        #endregion
    }
}
