using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// superclass for all types of cells
    /// </summary>
    public class vtkCell : vtkObject
    {
        /// <summary>
        /// Return the class name as a string.
        /// </summary>
        public new unsafe    string GetClassName()
        {
            // The cast is repeated on every call, not cached. A wrapper whose native object is not
            // a vtkCell fails here with an exception before any native call is made.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // Fetch the name through the vtkObjectBase entry point, since the class name is
            // defined on the base type.
            sbyte *tmp1 = Module1.GetClassName((global::vtkObjectBase*)tmp0);
            IntPtr tmp2 = new IntPtr(tmp1);
            // The native text is read as ANSI up to its terminator and copied into a new managed
            // string. The returned string does not depend on the native buffer afterwards.
            return Marshal.PtrToStringAnsi(tmp2);
        }

        /// <summary>
        /// Proper type-casting of this object
        /// </summary>
        public unsafe    vtkCell  NewInstance()
        {
            // The same downcast guard protects every member below. A null result always throws
            // ApplicationException.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The new native object has the dynamic type of this cell, but it is returned through
            // a vtkCell wrapper.
            global::vtkCell *tmp1 = Module1.NewInstance(tmp0);
            IntPtr tmp2 = new IntPtr(tmp1);
            // The wrapper is built with bConst set to false, the same flag used for every wrapper
            // these members return.
            return new vtkCell(tmp2, false);
        }

        /// <summary>
        /// Return the points of the cell.
        /// </summary>
        public unsafe    vtkPoints  GetPoints()
        {
            // Throws ApplicationException if the native object is not a vtkCell.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The points object is owned on the native side. The returned vtkPoints wraps that
            // pointer and does not copy the coordinates.
            global::vtkPoints *tmp1 = Module1.GetPoints(tmp0);
            IntPtr tmp2 = new IntPtr(tmp1);
            // Every call creates a new managed wrapper, so two calls give two distinct wrappers
            // around the same native pointer.
            return new vtkPoints(tmp2, false);
        }

        /// <summary>
        /// Return the number of points in the cell.
        /// </summary>
        public unsafe    int GetNumberOfPoints()
        {
            // Throws ApplicationException if the native object is not a vtkCell.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            return Module1.GetNumberOfPoints(tmp0);
        }

        /// <summary>
        /// Return the list of point ids of the cell.
        /// </summary>
        public unsafe    vtkIdList  GetPointIds()
        {
            // Throws ApplicationException if the native object is not a vtkCell.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The id list is wrapped, not copied. Changes to the native list show through the
            // returned vtkIdList.
            global::vtkIdList *tmp1 = Module1.GetPointIds(tmp0);
            IntPtr tmp2 = new IntPtr(tmp1);
            return new vtkIdList(tmp2, false);
        }

        /// <summary>
        /// Return the id of the given point of the cell.
        /// </summary>
        public unsafe    int GetPointId(int ptId)
        {
            // Throws ApplicationException if the native object is not a vtkCell.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // ptId is passed through unchecked. Its range must be 0 to GetNumberOfPoints() - 1.
            return Module1.GetPointId(tmp0, ptId);
        }

        /// <summary>
        /// Return an array of six doubles defining the x-y-z bounds
        /// of the cell.
        /// </summary>
        public unsafe    double[] GetBounds()
        {
            // Throws ApplicationException if the native object is not a vtkCell.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The native call returns a pointer to six doubles, so exactly six are read.
            double * tmp1 = Module1.GetBounds(tmp0);
            // The values are copied into a managed array so the caller's result does not depend on
            // native memory that a later call may rewrite. Example: a unit cube at the origin
            // gives {0, 1, 0, 1, 0, 1}, in the order xmin, xmax, ymin, ymax, zmin, zmax.
            double[] tmp2 = new double[6];
            for (uint i = 0; i<6; ++i)
            {
                tmp2[i] = tmp1[i];
            }

            return tmp2;
        }

        /// <summary>
        /// Return the squared length of the cell's bounding box diagonal.
        /// </summary>
        public unsafe    double GetLength2()
        {
            // Throws ApplicationException if the native object is not a vtkCell.
            global::vtkCell *tmp0 = Module1.vtkCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // This is a squared value. For the unit cube the diagonal is sqrt(3), so this returns
            // 3.
            return Module1.GetLength2(tmp0);
        }

        /// <summary>
        /// Create a new native cell and wrap it.
        /// </summary>
        public     unsafe vtkCell() : base(false)
        {
            // The flag is set only after the native pointer has been stored. If allocation or
            // SetNativePointer throws, the finally block sees false and disposes the partly built
            // wrapper before the exception leaves the constructor.
            bool tmp0 = false;

            try
            {
                IntPtr tmp1 = new IntPtr(Module1.vtkCell_new());
                SetNativePointer(tmp1);
                tmp0 = true;
            }
            finally
            {
                if (!tmp0)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Create a vtkCell wrapper around a native C++ vtkCell
        /// without constructing a new underlying C++ object.
        /// 
        /// If donothing is set to true, the wrapped object will not be
        /// registered with the C#-interpreter, and nothing will happen
        /// when the wrapper is constructed. This mode is used internally
        /// in the VTK.NET framework and should not be use by client code.
        /// </summary>
        public     vtkCell([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Create a vtkCell wrapper around a native C++ vtkCell
        /// </summary>
        public unsafe vtkCell(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private         void vtkCell_finalizeGarbageCollect()
        {
        }

        /// <summary>
        /// On explicit disposal the local hook runs first, and base.Dispose(true) still runs in the
        /// finally block even if the hook throws. On the finalizer path only base.Dispose(false)
        /// runs.
        /// </summary>
        protected override void     Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    vtkCell_finalizeGarbageCollect();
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
