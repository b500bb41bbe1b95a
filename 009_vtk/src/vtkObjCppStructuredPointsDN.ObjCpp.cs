/*
 * Exposes a native structured-points object to managed code. Each member checks m_instance with
 * the downcast helper before calling the native function. SafeDownCast alone returns null when the
 * structured-points cast fails, instead of wrapping the result. Construction and disposal use the
 * same created-flag and try/finally pattern as the other wrappers.
 */
using System;

using vtk.Interop;

namespace vtk
{
    public partial class vtkStructuredPoints : vtkImageData
    {
        /// <summary>
        /// Copies the native class name into a managed string after the downcast check succeeds.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                vtkStructuredPoints_t* pointer = (vtkStructuredPoints_t*)m_instance;
                vtkStructuredPoints_t* vtkobj = vtkStructuredPoints_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                sbyte* className = vtkObjectBase_GetClassName((vtkObjectBase_t*)vtkobj);
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new IntPtr(className));
            }
        }

        /// <summary>
        /// Builds a new native instance of the same type and returns it in its own managed wrapper.
        /// </summary>
        public vtkStructuredPoints NewInstance()
        {
            unsafe
            {
                vtkStructuredPoints_t* pointer = (vtkStructuredPoints_t*)m_instance;
                vtkStructuredPoints_t* vtkobj = vtkStructuredPoints_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredPoints_t* vtkNewobj = vtkStructuredPoints_NewInstance(vtkobj);
                IntPtr newInstancePointer = new IntPtr(vtkNewobj);

                return new vtkStructuredPoints(newInstancePointer, false);
            }
        }

        /// <summary>
        /// o must be non-null, because its native pointer is fetched directly. Callers must handle
        /// a null return.
        /// </summary>
        public static vtkStructuredPoints SafeDownCast(vtkObject o)
        {
            unsafe
            {
                // Only the vtkObject check throws; a failed structured-points cast returns null.
                vtkObject_t* pointer = (vtkObject_t*)o.GetNativePointer();
                vtkObject_t* vtkobj = vtkObject_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredPoints_t* vtkSafeDownCastobj = vtkStructuredPoints_SafeDownCast(vtkobj);
                if (vtkSafeDownCastobj == null)
                {
                    return null;
                }
                IntPtr newInstancePointer = new IntPtr(vtkSafeDownCastobj);

                return new vtkStructuredPoints(newInstancePointer, false);
            }
        }

        //
        // constructors
        //
        public vtkStructuredPoints()
            : base(false)
        {
            // If allocation or SetNativePointer throws, created stays false and base.Dispose(true)
            // runs in finally before the exception leaves.
            bool created = false;
            try
            {
                unsafe
                {
                    vtkStructuredPoints_t* ret = vtkStructuredPoints_New();
                    IntPtr ptr = new IntPtr(ret);
                    base.SetNativePointer(ptr);
                    created = true;
                }
            }
            finally
            {
                if (!created)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkStructuredPoints(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer. NewInstance and SafeDownCast return objects built by
        /// this constructor.
        /// </summary>
        public vtkStructuredPoints(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        //
        // Dispose
        //
        private void Dispose()
        {
        }

        /// <summary>
        /// Runs the class step and then base.Dispose(true) in finally when disposing is true.
        /// Otherwise it calls only base.Dispose(false).
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    Dispose();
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
