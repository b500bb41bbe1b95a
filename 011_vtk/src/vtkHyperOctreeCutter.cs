/*
 * Wraps a native polydata algorithm that, like the contour filter, takes an indexed list of double
 * values, a count, generated value ranges and a point locator. It adds a sort setting chosen by
 * two setters and read back as text. Each method downcasts m_instance to the native
 * vtkHyperOctreeCutter through ext, throws ApplicationException when that gives zero, and forwards
 * its arguments untouched. Every setting lives in the native object, so a value set here is
 * visible through the matching getter only via native state. The default constructor creates and
 * registers that native object, and the other constructors defer to vtkPolyDataAlgorithm.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHyperOctreeCutter : vtkPolyDataAlgorithm
    {


        #region Methods

        /// <summary>
        /// The native name pointer is converted after the unsafe block; PtrToStringAnsi gives null
        /// for a zero pointer.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                sbyte* tmp = ext.vtkHyperOctreeCutter_GetClassName(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            string retVal = Marshal.PtrToStringAnsi(pointer);

            return retVal;
        }


        /// <summary>
        /// Wraps the native clone with bConst false; a zero native result is not detected here.
        /// </summary>
        public vtkHyperOctreeCutter NewInstance()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeCutter* tmp = ext.vtkHyperOctreeCutter_NewInstance(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHyperOctreeCutter retVal = new vtkHyperOctreeCutter(pointer, false);

            return retVal;
        }


        /// <summary>
        /// A null o throws at GetNativePointer; a non-vtkObject pointer throws at the first
        /// downcast.
        /// </summary>
        public static vtkHyperOctreeCutter SafeDownCast(vtkObject o)
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                IntPtr tmpPtr = o.GetNativePointer();
                ext.vtkObject* ptr = ext.Downcast_vtkObject((ext.vtkObjectBase*)tmpPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // This second downcast is unchecked, so a vtkObject of another class turns into a
                // wrapper around a zero pointer.
                ext.vtkHyperOctreeCutter* tmp = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHyperOctreeCutter retVal = new vtkHyperOctreeCutter(pointer, false);

            return retVal;
        }


        /// <summary>
        /// Index i is not range-checked in managed code; both arguments reach the native SetValue
        /// as given.
        /// </summary>
        public void SetValue(int i, double value)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeCutter_SetValue(ptr, i, value);
            }
        }


        /// <summary>
        /// Returns the native value at index i directly, with no managed bounds check.
        /// </summary>
        public double GetValue(int i)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                double retVal = ext.vtkHyperOctreeCutter_GetValue(ptr, i);
                return retVal;
            }

        }

        /// <summary>
        /// Forwards number unchanged, so zero or negative counts reach the native call without any
        /// managed rejection.
        /// </summary>
        public void SetNumberOfContours(int number)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeCutter_SetNumberOfContours(ptr, number);
            }
        }


        /// <summary>
        /// Reads the count from the native object, which reflects earlier SetValue,
        /// SetNumberOfContours and GenerateValues calls.
        /// </summary>
        public int GetNumberOfContours()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                int retVal = ext.vtkHyperOctreeCutter_GetNumberOfContours(ptr);
                return retVal;
            }

        }

        /// <summary>
        /// Arguments keep their order, count then the two range ends, and no ordering of rangeStart
        /// and rangeEnd is enforced here.
        /// </summary>
        public void GenerateValues(int numContours, double rangeStart, double rangeEnd)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeCutter_GenerateValues(ptr, numContours, rangeStart, rangeEnd);
            }
        }


        /// <summary>
        /// The locator is validated before this object; a null locator throws at GetNativePointer
        /// and a non-vtkPointLocator throws at the check below.
        /// </summary>
        public void SetLocator(vtkPointLocator locator)
        {
            // to native pointer
            unsafe
            {
                IntPtr ptrPtr0 = locator.GetNativePointer();
                ext.vtkPointLocator* ptr0 = ext.Downcast_vtkPointLocator((ext.vtkObjectBase*)ptrPtr0.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr0)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                IntPtr ptrPtr = m_instance;
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)ptrPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // Only the native locator pointer is handed over, and no managed reference to
                // locator is kept.
                ext.vtkHyperOctreeCutter_SetLocator(ptr, ptr0);
            }
        }


        /// <summary>
        /// SetSortByToSortByValue and SetSortByToSortByCell each set the sort mode with one
        /// argument-free native call; the last one called wins.
        /// </summary>
        public void SetSortByToSortByValue()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeCutter_SetSortByToSortByValue_01(ptr);
            }
        }


        public void SetSortByToSortByCell()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeCutter_SetSortByToSortByCell_01(ptr);
            }
        }


        /// <summary>
        /// Reports the current sort setting as a native string copied by PtrToStringAnsi, so it
        /// tracks whichever SortBy setter ran last.
        /// </summary>
        public string GetSortByAsString()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                sbyte* tmp = ext.vtkHyperOctreeCutter_GetSortByAsString(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            // A zero pointer from the native call becomes null rather than an empty string.
            string retVal = Marshal.PtrToStringAnsi(pointer);

            return retVal;
        }


        /// <summary>
        /// Creates the default locator on the native side only; no managed wrapper is returned or
        /// stored.
        /// </summary>
        public void CreateDefaultLocator()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHyperOctreeCutter* ptr = ext.Downcast_vtkHyperOctreeCutter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHyperOctreeCutter_CreateDefaultLocator_01(ptr);
            }
        }

        #endregion

        #region Life Cycle

        /// <summary>
        /// base(false) runs first, then the native object is created and registered; if either step
        /// throws, Dispose(true) runs before the exception propagates.
        /// </summary>
        public vtkHyperOctreeCutter()
            : base(false)
        {
            bool ok = false;
            try
            {
                unsafe
                {
                    IntPtr tmpPtr = new IntPtr((void*)ext.vtkHyperOctreeCutter_New());
                    this.SetNativePointer(tmpPtr);
                }
                ok = true;
            }
            finally
            {
                if (!ok) Dispose(true);
            }
        }


        public vtkHyperOctreeCutter(bool donothing)
            : base(donothing)
        { }

        public vtkHyperOctreeCutter(IntPtr native, bool bConst)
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
        /// Releases nothing itself; finally guarantees base.Dispose runs with the same disposing
        /// flag.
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
