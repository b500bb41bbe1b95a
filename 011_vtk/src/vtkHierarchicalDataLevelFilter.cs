/*
 * Wraps a native filter object, derived here from vtkLevelIdScalars, so managed code can read its
 * class name, clone it and cast to it. Each method follows one pattern. It downcasts the stored
 * pointer m_instance to the native class through ext, throws ApplicationException if that yields
 * zero, and then forwards the call. The parameterless constructor creates the native object and
 * registers it with SetNativePointer. The other two constructors pass their arguments straight to
 * the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHierarchicalDataLevelFilter : vtkLevelIdScalars
    {


        #region Methods

        /// <summary>
        /// The native call returns a pointer to a C string, and it becomes a managed string only
        /// after the unsafe block ends.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHierarchicalDataLevelFilter* ptr = ext.Downcast_vtkHierarchicalDataLevelFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                // A zero result means m_instance does not point at an object of this native class,
                // so the call is refused instead of handing a zero pointer to ext.
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                sbyte* tmp = ext.vtkHierarchicalDataLevelFilter_GetClassName(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            string retVal = Marshal.PtrToStringAnsi(pointer);

            return retVal;
        }


        /// <summary>
        /// Asks the native object for a new object of the same native class and wraps it with
        /// bConst false, with no zero check on the returned pointer.
        /// </summary>
        public vtkHierarchicalDataLevelFilter NewInstance()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHierarchicalDataLevelFilter* ptr = ext.Downcast_vtkHierarchicalDataLevelFilter((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHierarchicalDataLevelFilter* tmp = ext.vtkHierarchicalDataLevelFilter_NewInstance(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHierarchicalDataLevelFilter retVal = new vtkHierarchicalDataLevelFilter(pointer, false);

            return retVal;
        }


        public static vtkHierarchicalDataLevelFilter SafeDownCast(vtkObject o)
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                IntPtr tmpPtr = o.GetNativePointer();
                ext.vtkObject* ptr = ext.Downcast_vtkObject((ext.vtkObjectBase*)tmpPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // Unlike the vtkObject step, this result is not checked, so an object of another
                // native class yields a wrapper holding a zero pointer rather than an exception.
                ext.vtkHierarchicalDataLevelFilter* tmp = ext.Downcast_vtkHierarchicalDataLevelFilter((ext.vtkObjectBase*)ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHierarchicalDataLevelFilter retVal = new vtkHierarchicalDataLevelFilter(pointer, false);

            return retVal;
        }

        #endregion

        #region Life Cycle

        public vtkHierarchicalDataLevelFilter()
            : base(false)
        {
            bool ok = false;
            try
            {
                unsafe
                {
                    IntPtr tmpPtr = new IntPtr((void*)ext.vtkHierarchicalDataLevelFilter_New());
                    this.SetNativePointer(tmpPtr);
                }
                ok = true;
            }
            finally
            {
                // If creating or registering the native object throws, the half-built wrapper is
                // disposed before the exception leaves the constructor.
                if (!ok) Dispose(true);
            }
        }


        public vtkHierarchicalDataLevelFilter(bool donothing)
            : base(donothing)
        { }

        public vtkHierarchicalDataLevelFilter(IntPtr native, bool bConst)
            : base(native, bConst)
        {}
        #endregion

        #region Helper methods

        private void __AutoDocMethod()
        {
        }

        #endregion

        #region IDispose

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
