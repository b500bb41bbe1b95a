/*
 * Exposes a native structured grid to managed code. Every member casts m_instance to the native
 * grid type, checks it with the downcast helper, and calls one native function. The members cover
 * extent and dimension setup, scalar range, per-point and per-cell blanking, and the visibility
 * arrays. Arguments that are wrapped objects are checked through their own SafeDownCast before the
 * grid is checked. Native results are either copied into managed arrays, narrowed by cast, or
 * wrapped in new managed objects with bConst false. Construction and disposal follow the same
 * created-flag and try/finally pattern as the other wrappers.
 */
using System;

using vtk.Interop;

namespace vtk
{
    public partial class vtkStructuredGrid : vtkPointSet
    {
        /// <summary>
        /// Copies the native class-name C string into a managed string through PtrToStringAnsi. A
        /// failed downcast throws before the name is read.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                // This null check guards every member. No native grid function is called unless
                // the downcast helper returns a non-null pointer.
                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                sbyte* className = vtkObjectBase_GetClassName((vtkObjectBase_t*)vtkobj);
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new IntPtr(className));
            }
        }

        /// <summary>
        /// Creates a sibling native object through NewInstance and returns it in a fresh managed
        /// wrapper, without changing this one.
        /// </summary>
        public vtkStructuredGrid NewInstance()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_t* vtkNewobj = vtkStructuredGrid_NewInstance(vtkobj);
                IntPtr newInstancePointer = new IntPtr(vtkNewobj);

                return new vtkStructuredGrid(newInstancePointer, false);
            }
        }

        /// <summary>
        /// o must be non-null, since its native pointer is fetched directly. A failed
        /// vtkObject-level cast throws. The pointer from the structured-grid cast is wrapped as it
        /// is returned.
        /// </summary>
        public static vtkStructuredGrid SafeDownCast(vtkObject o)
        {
            unsafe
            {
                vtkObject_t* pointer = (vtkObject_t*)o.GetNativePointer();
                vtkObject_t* vtkobj = vtkObject_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_t* vtkSafeDownCastobj = vtkStructuredGrid_SafeDownCast(vtkobj);
                IntPtr newInstancePointer = new IntPtr(vtkSafeDownCastobj);

                return new vtkStructuredGrid(newInstancePointer, false);
            }
        }

        /// <summary>
        /// Copies exactly two doubles from the native range buffer into a new managed array. For
        /// example, if the buffer holds 0.5 and 3.0, the result is {0.5, 3.0}. The array is a
        /// snapshot, so later native changes do not show up in it.
        /// </summary>
        public double[] GetScalarRange()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                double* range = vtkStructuredGrid_GetScalarRange(vtkobj);
                double[] arrayrange = new double[2];

                for (uint i = 0; i < 2; i++)
                {
                    // Pointer arithmetic reads element i of the native buffer. The loop bound of 2
                    // fixes how many values are read.
                    arrayrange[i] = *(range + i);
                }

                return arrayrange;
            }
        }

        /// <summary>
        /// Passes i, j and k unchanged to the native SetDimensions. No check on sign or size is
        /// made on the managed side.
        /// </summary>
        public void SetDimensions(int i, int j, int k)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_SetDimensions(vtkobj, i, j, k);
            }
        }

        /// <summary>
        /// Returns the native dimension value cast to int.
        /// </summary>
        public int GetDataDimension()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                return (int)vtkStructuredGrid_GetDataDimension(vtkobj);
            }
        }

        /// <summary>
        /// The six bounds are passed in the order x1, x2, y1, y2, z1, z2, as per-axis pairs. For
        /// example, SetExtent(0, 9, 0, 4, 0, 0) hands those six integers to the native call exactly
        /// as given.
        /// </summary>
        public void SetExtent(int x1, int x2, int y1, int y2, int z1, int z2)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_SetExtent(vtkobj, x1, x2, y1, y2, z1, z2);
            }
        }

        /// <summary>
        /// Forwards the point id to the native blanking call. The id is not range-checked here.
        /// </summary>
        public void BlankPoint(int ptId)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_BlankPoint(vtkobj, ptId);
            }
        }

        /// <summary>
        /// Undoes BlankPoint for the given id through the native UnBlankPoint. The id is forwarded
        /// unchecked.
        /// </summary>
        public void UnBlankPoint(int ptId)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_UnBlankPoint(vtkobj, ptId);
            }
        }

        /// <summary>
        /// The parameter is named ptId, but its value goes to the native cell-blanking call.
        /// </summary>
        public void BlankCell(int ptId)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_BlankCell(vtkobj, ptId);
            }
        }

        /// <summary>
        /// Forwards the id to the native UnBlankCell. The parameter is named ptId, as in BlankCell.
        /// </summary>
        public void UnBlankCell(int ptId)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkStructuredGrid_UnBlankCell(vtkobj, ptId);
            }
        }

        /// <summary>
        /// Wraps the native point-visibility array pointer in a new vtkUnsignedCharArray. Each call
        /// yields a separate managed wrapper.
        /// </summary>
        public vtkUnsignedCharArray GetPointVisibilityArray()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnsignedCharArray_t* ret = vtkStructuredGrid_GetPointVisibilityArray(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkUnsignedCharArray returnobject = new vtkUnsignedCharArray(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// Validates pointVisibility as an unsigned-char array before checking the grid. A mismatch
        /// throws and the grid's array is left unchanged. The argument must be non-null.
        /// </summary>
        public void SetPointVisibilityArray(vtkUnsignedCharArray pointVisibility)
        { unsafe
            {
				IntPtr pointVisibility_inPtr = pointVisibility.GetNativePointer();
				vtkUnsignedCharArray_t* pointVisibility_in = (vtkUnsignedCharArray_t*)pointVisibility_inPtr;

				pointVisibility_in = vtkUnsignedCharArray_SafeDownCast((vtkObject_t*)pointVisibility_in);

				if (pointVisibility_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

        		vtkStructuredGrid_SetPointVisibilityArray(vtkobj, pointVisibility_in);
             }
        }

        /// <summary>
        /// Wraps the native cell-visibility array in a new managed wrapper, as
        /// GetPointVisibilityArray does for points.
        /// </summary>
        public vtkUnsignedCharArray GetCellVisibilityArray()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnsignedCharArray_t* ret = vtkStructuredGrid_GetCellVisibilityArray(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkUnsignedCharArray returnobject = new vtkUnsignedCharArray(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// The parameter is named pointVisibility, but it is validated as an unsigned-char array
        /// and handed to the native cell-visibility setter.
        /// </summary>
        public void SetCellVisibilityArray(vtkUnsignedCharArray pointVisibility)
        { unsafe
            {
				IntPtr pointVisibility_inPtr = pointVisibility.GetNativePointer();
				vtkUnsignedCharArray_t* pointVisibility_in = (vtkUnsignedCharArray_t*)pointVisibility_inPtr;

				pointVisibility_in = vtkUnsignedCharArray_SafeDownCast((vtkObject_t*)pointVisibility_in);

				if (pointVisibility_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

        		vtkStructuredGrid_SetCellVisibilityArray(vtkobj, pointVisibility_in);
             }
        }

        /// <summary>
        /// The native visibility result is narrowed to byte by an explicit cast, so callers receive
        /// a byte rather than a bool.
        /// </summary>
        public byte IsPointVisible(int ptId)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                return (byte)vtkStructuredGrid_IsPointVisible(vtkobj, ptId);
            }
        }

        /// <summary>
        /// Same narrowing to byte as IsPointVisible, applied to the cell id passed in.
        /// </summary>
        public byte IsCellVisible(int cellId)
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                return (byte)vtkStructuredGrid_IsCellVisible(vtkobj, cellId);
            }
        }

        /// <summary>
        /// Returns the native point-blanking value cast to byte.
        /// </summary>
        public byte GetPointBlanking()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                return (byte)vtkStructuredGrid_GetPointBlanking(vtkobj);
            }
        }

        /// <summary>
        /// Returns the native cell-blanking value cast to byte.
        /// </summary>
        public byte GetCellBlanking()
        {
            unsafe
            {
                vtkStructuredGrid_t* pointer = (vtkStructuredGrid_t*)m_instance;
                vtkStructuredGrid_t* vtkobj = vtkStructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                return (byte)vtkStructuredGrid_GetCellBlanking(vtkobj);
            }
        }

        //
        // constructors
        //
        public vtkStructuredGrid()
            : base(false)
        {
            // created is set only after the native grid is allocated and stored with
            // SetNativePointer. Any exception before that reaches the finally block, which calls
            // base.Dispose(true).
            bool created = false;
            try
            {
                unsafe
                {
                    vtkStructuredGrid_t* ret = vtkStructuredGrid_New();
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

        /// <summary>
        /// Hands the flag to the base constructor and allocates nothing.
        /// </summary>
        public vtkStructuredGrid(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer. This is the path used for grids returned by
        /// NewInstance and SafeDownCast.
        /// </summary>
        public vtkStructuredGrid(IntPtr native, bool bConst)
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
        /// With disposing true, the private step runs and then base.Dispose(true) runs in finally,
        /// so the base always cleans up. With disposing false, only the base is called.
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
