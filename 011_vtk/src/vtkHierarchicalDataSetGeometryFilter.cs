/*
 * Exposes the native object behind vtkHierarchicalDataSetGeometryFilter to managed code, adding
 * class-name lookup, cloning and casting to what vtkCompositeDataGeometryFilter offers. Every call
 * resolves m_instance to the native class through an ext downcast and fails with
 * ApplicationException when that gives zero. Construction creates the native object first and then
 * stores it with SetNativePointer, and a failure in between disposes the wrapper. Disposal adds
 * nothing of its own and always ends in the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHierarchicalDataSetGeometryFilter : vtkCompositeDataGeometryFilter
    {


        #region Methods

        public string GetClassName()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHierarchicalDataSetGeometryFilter* ptr = ext.Downcast_vtkHierarchicalDataSetGeometryFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                sbyte* tmp = ext.vtkHierarchicalDataSetGeometryFilter_GetClassName(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            // PtrToStringAnsi copies the bytes into a new managed string, and returns null if the
            // native side gave a zero pointer.
            string retVal = Marshal.PtrToStringAnsi(pointer);

            return retVal;
        }


        public vtkHierarchicalDataSetGeometryFilter NewInstance()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHierarchicalDataSetGeometryFilter* ptr = ext.Downcast_vtkHierarchicalDataSetGeometryFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHierarchicalDataSetGeometryFilter* tmp = ext.vtkHierarchicalDataSetGeometryFilter_NewInstance(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHierarchicalDataSetGeometryFilter retVal = new vtkHierarchicalDataSetGeometryFilter(pointer, false);

            return retVal;
        }


        /// <summary>
        /// Converts any managed vtkObject wrapper to this type in two downcasts; a null o throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static vtkHierarchicalDataSetGeometryFilter SafeDownCast(vtkObject o)
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                IntPtr tmpPtr = o.GetNativePointer();
                // This check only proves the pointer is a native vtkObject; whether it is this
                // class is settled by the next downcast.
                ext.vtkObject* ptr = ext.Downcast_vtkObject((ext.vtkObjectBase*)tmpPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // The result is wrapped without a zero check, so passing an object of another
                // class gives a wrapper around a zero pointer.
                ext.vtkHierarchicalDataSetGeometryFilter* tmp = ext.Downcast_vtkHierarchicalDataSetGeometryFilter((ext.vtkObjectBase*)ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHierarchicalDataSetGeometryFilter retVal = new vtkHierarchicalDataSetGeometryFilter(pointer, false);

            return retVal;
        }

        #endregion

        #region Life Cycle

        /// <summary>
        /// base(false) is passed to the base constructor before the body runs, and only then is the
        /// native object created and registered.
        /// </summary>
        public vtkHierarchicalDataSetGeometryFilter()
            : base(false)
        {
            bool ok = false;
            try
            {
                unsafe
                {
                    IntPtr tmpPtr = new IntPtr((void*)ext.vtkHierarchicalDataSetGeometryFilter_New());
                    this.SetNativePointer(tmpPtr);
                }
                ok = true;
            }
            finally
            {
                // The exception still propagates after Dispose(true) runs; ok stays false only
                // when New or SetNativePointer threw.
                if (!ok) Dispose(true);
            }
        }


        public vtkHierarchicalDataSetGeometryFilter(bool donothing)
            : base(donothing)
        { }

        public vtkHierarchicalDataSetGeometryFilter(IntPtr native, bool bConst)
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
        /// Both branches are empty; the finally block ensures base.Dispose runs whatever happens
        /// above it.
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
