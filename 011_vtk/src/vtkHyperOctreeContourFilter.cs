/*
 * Exposes a native polydata algorithm configured by an indexed list of double values, a count of
 * them and a point locator. Values can be set one at a time by index or produced in bulk by
 * GenerateValues from a count and a range. A vtkPointLocator can be supplied, or a default one can
 * be created natively. Every method downcasts m_instance to the native class through ext, throws
 * ApplicationException on a zero result, and passes its arguments through unchanged. Managed code
 * keeps none of these settings itself, so all reads come back from the native object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHyperOctreeContourFilter : vtkPolyDataAlgorithm
    {


        #region Methods

        /// <summary>
        /// PtrToStringAnsi copies the native class-name string, and yields null only if the native
        /// call returned zero.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                sbyte* tmp = ext.vtkHyperOctreeContourFilter_GetClassName(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            string retVal = Marshal.PtrToStringAnsi(pointer);

            return retVal;
        }


        /// <summary>
        /// The native clone is wrapped with bConst false, and its pointer is not checked for zero
        /// first.
        /// </summary>
        public vtkHyperOctreeContourFilter NewInstance()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeContourFilter* tmp = ext.vtkHyperOctreeContourFilter_NewInstance(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHyperOctreeContourFilter retVal = new vtkHyperOctreeContourFilter(pointer, false);

            return retVal;
        }


        /// <summary>
        /// Downcasts twice: the vtkObject step throws on failure, but the final step does not, so a
        /// mismatched object gives a wrapper around zero.
        /// </summary>
        public static vtkHyperOctreeContourFilter SafeDownCast(vtkObject o)
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                IntPtr tmpPtr = o.GetNativePointer();
                ext.vtkObject* ptr = ext.Downcast_vtkObject((ext.vtkObjectBase*)tmpPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeContourFilter* tmp = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHyperOctreeContourFilter retVal = new vtkHyperOctreeContourFilter(pointer, false);

            return retVal;
        }


        /// <summary>
        /// Index i and value are forwarded as given; no managed check ties i to
        /// GetNumberOfContours.
        /// </summary>
        public void SetValue(int i, double value)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeContourFilter_SetValue(ptr, i, value);
            }
        }


        /// <summary>
        /// Reads the value at index i straight from the native object; i is not range-checked here.
        /// </summary>
        public double GetValue(int i)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                double retVal = ext.vtkHyperOctreeContourFilter_GetValue(ptr, i);
                return retVal;
            }

        }

        /// <summary>
        /// number goes to the native side unchanged, including zero or negative values, since no
        /// managed check is made.
        /// </summary>
        public void SetNumberOfContours(int number)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeContourFilter_SetNumberOfContours(ptr, number);
            }
        }


        /// <summary>
        /// Returns the native count as is; settings made through SetValue, SetNumberOfContours or
        /// GenerateValues are all reflected only through this native state.
        /// </summary>
        public int GetNumberOfContours()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                int retVal = ext.vtkHyperOctreeContourFilter_GetNumberOfContours(ptr);
                return retVal;
            }

        }

        /// <summary>
        /// Passes the count and both range ends in that order; the managed code does not require
        /// rangeStart to be at most rangeEnd.
        /// </summary>
        public void GenerateValues(int numContours, double rangeStart, double rangeEnd)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeContourFilter_GenerateValues(ptr, numContours, rangeStart, rangeEnd);
            }
        }


        /// <summary>
        /// The locator argument is downcast and checked before this object, so a locator that is
        /// not a native vtkPointLocator throws before m_instance is examined.
        /// </summary>
        public void SetLocator(vtkPointLocator locator)
        {
            // to native pointer
            unsafe
            {
                // A null locator throws NullReferenceException here rather than clearing the
                // native locator.
                IntPtr ptrPtr0 = locator.GetNativePointer();
                ext.vtkPointLocator* ptr0 = ext.Downcast_vtkPointLocator((ext.vtkObjectBase*)ptrPtr0.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr0)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                IntPtr ptrPtr = m_instance;
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)ptrPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // Only the native pointer is passed on, and this wrapper keeps no reference to the
                // managed locator.
                ext.vtkHyperOctreeContourFilter_SetLocator(ptr, ptr0);
            }
        }

        /// <summary>
        /// Asks the native object to create its default locator; no managed wrapper is made for it.
        /// </summary>
        public void CreateDefaultLocator()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeContourFilter* ptr = ext.Downcast_vtkHyperOctreeContourFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeContourFilter_CreateDefaultLocator_01(ptr);
            }
        }

        #endregion

        #region Life Cycle

        /// <summary>
        /// Calls base(false), then creates the native filter and stores its pointer; failure
        /// triggers Dispose(true) in finally before rethrowing.
        /// </summary>
        public vtkHyperOctreeContourFilter()
            : base(false)
        {
            bool ok = false;
            try
            {
                unsafe
                {
                    IntPtr tmpPtr = new IntPtr((void*)ext.vtkHyperOctreeContourFilter_New());
                    this.SetNativePointer(tmpPtr);
                }
                ok = true;
            }
            finally
            {
                if (!ok) Dispose(true);
            }
        }


        public vtkHyperOctreeContourFilter(bool donothing)
            : base(donothing)
        { }

        public vtkHyperOctreeContourFilter(IntPtr native, bool bConst)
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
        /// Both branches are empty; base.Dispose is reached through finally in every case.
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
