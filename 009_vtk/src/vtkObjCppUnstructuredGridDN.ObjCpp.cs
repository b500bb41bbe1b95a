/*
 * Exposes a native unstructured grid to managed code. Every member casts m_instance to the native
 * grid type, verifies it with the downcast helper, and forwards to one native function. The
 * members cover cell insertion and bulk assignment, the cell type and location arrays, link
 * building and per-point cell references, cell queries by type, and ghost-cell removal. Wrapped
 * arguments are each checked through their own SafeDownCast, in parameter order, before the grid
 * itself. Returned native objects come back as new managed wrappers with bConst false.
 * Construction and disposal follow the shared created-flag and try/finally pattern.
 */
using System;

using vtk.Interop;

namespace vtk
{
    public partial class vtkUnstructuredGrid : vtkPointSet
    {
        /// <summary>
        /// Copies the native class-name C string into a managed string once the downcast check
        /// passes.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                // This guard is repeated in every member. A null downcast result throws
                // ApplicationException before any native grid function runs.
                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                sbyte* className = vtkObjectBase_GetClassName((vtkObjectBase_t*)vtkobj);
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new IntPtr(className));
            }
        }

        /// <summary>
        /// Returns a new managed wrapper around a fresh native instance of the same type. This
        /// object is not modified.
        /// </summary>
        public vtkUnstructuredGrid NewInstance()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_t* vtkNewobj = vtkUnstructuredGrid_NewInstance(vtkobj);
                IntPtr newInstancePointer = new IntPtr(vtkNewobj);

                return new vtkUnstructuredGrid(newInstancePointer, false);
            }
        }

        /// <summary>
        /// o must be non-null. A failed vtkObject-level cast throws, and the pointer from the
        /// unstructured-grid cast is wrapped as returned.
        /// </summary>
        public static vtkUnstructuredGrid SafeDownCast(vtkObject o)
        {
            unsafe
            {
                vtkObject_t* pointer = (vtkObject_t*)o.GetNativePointer();
                vtkObject_t* vtkobj = vtkObject_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_t* vtkSafeDownCastobj = vtkUnstructuredGrid_SafeDownCast(vtkobj);
                IntPtr newInstancePointer = new IntPtr(vtkSafeDownCastobj);

                return new vtkUnstructuredGrid(newInstancePointer, false);
            }
        }

        /// <summary>
        /// ptIds is validated as a native id list first, so a wrong type throws before the grid is
        /// touched. type and the list are then forwarded, and the native result is returned cast to
        /// int.
        /// </summary>
        public int InsertNextCell(int type, vtkIdList ptIds)
        { unsafe
            {
				IntPtr ptIds_inPtr = ptIds.GetNativePointer();
				vtkIdList_t* ptIds_in = (vtkIdList_t*)ptIds_inPtr;

				ptIds_in = vtkIdList_SafeDownCast((vtkObject_t*)ptIds_in);

				if (ptIds_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

				return (int)vtkUnstructuredGrid_InsertNextCell(vtkobj, type, ptIds_in);
            }
        }

        /// <summary>
        /// Forwards to the native Reset with no managed-side state to clear. This wrapper holds
        /// nothing beyond the native pointer.
        /// </summary>
        public void Reset()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_Reset(vtkobj);
            }
        }

        /// <summary>
        /// Wraps the native cell-types array in a new vtkUnsignedCharArray. Separate calls give
        /// separate wrappers.
        /// </summary>
        public vtkUnsignedCharArray GetCellTypesArray()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnsignedCharArray_t* ret = vtkUnstructuredGrid_GetCellTypesArray(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkUnsignedCharArray returnobject = new vtkUnsignedCharArray(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// Wraps the native cell-locations array in a new vtkIdTypeArray.
        /// </summary>
        public vtkIdTypeArray GetCellLocationsArray()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkIdTypeArray_t* ret = vtkUnstructuredGrid_GetCellLocationsArray(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkIdTypeArray returnobject = new vtkIdTypeArray(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// Calls the native BuildLinks. The result is observable through GetCellLinks and the
        /// reference methods below.
        /// </summary>
        public void BuildLinks()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_BuildLinks(vtkobj);
            }
        }

        /// <summary>
        /// Wraps whatever cell-links pointer the native grid returns in a new vtkCellLinks.
        /// </summary>
        public vtkCellLinks GetCellLinks()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkCellLinks_t* ret = vtkUnstructuredGrid_GetCellLinks(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkCellLinks returnobject = new vtkCellLinks(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// The three arguments are checked in order: cellTypes, then cellLocations, then cells. The
        /// first one that fails its SafeDownCast throws, and none of them is passed to native code.
        /// All three must be non-null.
        /// </summary>
        public void SetCells(vtkUnsignedCharArray cellTypes, vtkIdTypeArray cellLocations, vtkCellArray cells)
        { unsafe
            {
				IntPtr cellTypes_inPtr = cellTypes.GetNativePointer();
				vtkUnsignedCharArray_t* cellTypes_in = (vtkUnsignedCharArray_t*)cellTypes_inPtr;

				cellTypes_in = vtkUnsignedCharArray_SafeDownCast((vtkObject_t*)cellTypes_in);

				if (cellTypes_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

				IntPtr cellLocations_inPtr = cellLocations.GetNativePointer();
				vtkIdTypeArray_t* cellLocations_in = (vtkIdTypeArray_t*)cellLocations_inPtr;

				cellLocations_in = vtkIdTypeArray_SafeDownCast((vtkObject_t*)cellLocations_in);

				if (cellLocations_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

				IntPtr cells_inPtr = cells.GetNativePointer();
				vtkCellArray_t* cells_in = (vtkCellArray_t*)cells_inPtr;

				cells_in = vtkCellArray_SafeDownCast((vtkObject_t*)cells_in);

				if (cells_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

        		vtkUnstructuredGrid_SetCells(vtkobj, cellTypes_in, cellLocations_in, cells_in);
             }
        }

        /// <summary>
        /// This overload applies one cell type to every cell in the array. It validates cells and
        /// then routes to the native SetCellsWithType, not to SetCells.
        /// </summary>
        public void SetCells(int type, vtkCellArray cells)
        { unsafe
            {
				IntPtr cells_inPtr = cells.GetNativePointer();
				vtkCellArray_t* cells_in = (vtkCellArray_t*)cells_inPtr;

				cells_in = vtkCellArray_SafeDownCast((vtkObject_t*)cells_in);

				if (cells_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

        		vtkUnstructuredGrid_SetCellsWithType(vtkobj, type, cells_in);
             }
        }

        /// <summary>
        /// Wraps the native cell array pointer in a new vtkCellArray.
        /// </summary>
        public vtkCellArray GetCells()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkCellArray_t* ret = vtkUnstructuredGrid_GetCells(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkCellArray returnobject = new vtkCellArray(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// Forwards both ids unchecked to the native RemoveReferenceToCell.
        /// </summary>
        public void RemoveReferenceToCell(int ptId, int cellId)
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_RemoveReferenceToCell(vtkobj, ptId, cellId);
            }
        }

        /// <summary>
        /// Forwards both ids unchecked to the native AddReferenceToCell.
        /// </summary>
        public void AddReferenceToCell(int ptId, int cellId)
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_AddReferenceToCell(vtkobj, ptId, cellId);
            }
        }

        /// <summary>
        /// Passes the point id and the new size straight to the native ResizeCellList. Neither
        /// value is checked here.
        /// </summary>
        public void ResizeCellList(int ptId, int size)
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_ResizeCellList(vtkobj, ptId, size);
            }
        }

        /// <summary>
        /// arg1 is validated as a vtkIdTypeArray and handed to the native call. The method returns
        /// nothing, so any ids produced can only reach the caller through arg1.
        /// </summary>
        public void GetIdsOfCellsOfType(int type, vtkIdTypeArray arg1)
        { unsafe
            {
				IntPtr arg1_inPtr = arg1.GetNativePointer();
				vtkIdTypeArray_t* arg1_in = (vtkIdTypeArray_t*)arg1_inPtr;

				arg1_in = vtkIdTypeArray_SafeDownCast((vtkObject_t*)arg1_in);

				if (arg1_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

        		vtkUnstructuredGrid_GetIdsOfCellsOfType(vtkobj, type, arg1_in);
             }
        }

        /// <summary>
        /// Returns the native result cast to int, not bool. Callers test it as a number.
        /// </summary>
        public int IsHomogeneous()
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                return (int)vtkUnstructuredGrid_IsHomogeneous(vtkobj);
            }
        }

        /// <summary>
        /// Forwards level to the native RemoveGhostCells without any check.
        /// </summary>
        public void RemoveGhostCells(int level)
        {
            unsafe
            {
                vtkUnstructuredGrid_t* pointer = (vtkUnstructuredGrid_t*)m_instance;
                vtkUnstructuredGrid_t* vtkobj = vtkUnstructuredGrid_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkUnstructuredGrid_RemoveGhostCells(vtkobj, level);
            }
        }

        //
        // constructors
        //
        public vtkUnstructuredGrid()
            : base(false)
        {
            // created flips to true only after New and SetNativePointer both succeed. Otherwise
            // finally calls base.Dispose(true) and the exception still propagates.
            bool created = false;
            try
            {
                unsafe
                {
                    vtkUnstructuredGrid_t* ret = vtkUnstructuredGrid_New();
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
        /// Hands the flag to the base constructor without allocating a native grid.
        /// </summary>
        public vtkUnstructuredGrid(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer. This is used by NewInstance and SafeDownCast.
        /// </summary>
        public vtkUnstructuredGrid(IntPtr native, bool bConst)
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
        /// so base cleanup happens even if the first step throws. With disposing false, the call
        /// goes straight to base.Dispose(false).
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
