using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// cell that can take on the type of any supported cell
    /// </summary>
    public class vtkGenericCell : vtkCell
    {
        /// <summary>
        /// Return the class name as a string.
        /// </summary>
        public new unsafe    string GetClassName()
        {
            // This guard uses the vtkGenericCell downcast. A wrapper around a native cell of some
            // other type therefore throws here, even though the vtkCell members would accept it.
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // Fetch the name through the vtkObjectBase entry point. The text is copied into a
            // managed string as ANSI.
            sbyte *tmp1 = Module1.GetClassName((global::vtkObjectBase*)tmp0);
            IntPtr tmp2 = new IntPtr(tmp1);
            return Marshal.PtrToStringAnsi(tmp2);
        }

        /// <summary>
        /// Proper type-casting of this object
        /// </summary>
        public unsafe    vtkGenericCell  NewInstance()
        {
            // Throws ApplicationException if the native object is not a vtkGenericCell.
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The new native object is wrapped as vtkGenericCell, with bConst set to false.
            global::vtkGenericCell *tmp1 = Module1.NewInstance(tmp0);
            IntPtr tmp2 = new IntPtr(tmp1);
            return new vtkGenericCell(tmp2, false);
        }

        /// <summary>
        /// Proper type-casting of this object
        /// </summary>
        public static unsafe    vtkGenericCell SafeDownCast(vtkObject o)
        {
            // The cast runs in two stages. It first confirms that o wraps a vtkObject and throws
            // ApplicationException if not. A null o fails earlier with a NullReferenceException
            // from the GetNativePointer call.
            global::vtkObject *tmp0 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The second-stage result is wrapped without a null check, unlike the first stage.
            global::vtkGenericCell *tmp1 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)tmp0);
            IntPtr tmp2 = new IntPtr(tmp1);
            // The returned wrapper shares o's native object. It is a new managed wrapper, not a
            // copy of the cell.
            return new vtkGenericCell(tmp2, false);
        }

        /// <summary>
        /// Set the cell to the given integer cell type.
        /// </summary>
        public unsafe    void SetCellType(int cellType)
        {
            // Throws ApplicationException if the native object is not a vtkGenericCell.
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // cellType is forwarded as given with no range check on the managed side. The named
            // SetCellTypeTo methods below each select one fixed type and need no code from the
            // caller.
            Module1.SetCellType(tmp0, cellType);
        }

        /// <summary>
        /// Set the cell type to an empty cell.
        /// </summary>
        public unsafe    void SetCellTypeToEmptyCell()
        {
            // Every SetCellTypeTo method below repeats this guard. A failed downcast throws
            // ApplicationException before the native cell changes.
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // After this call the cell takes on the empty-cell type.
            Module1.SetCellTypeToEmptyCell(tmp0);
        }

        /// <summary>
        /// Set the cell type to vertex.
        /// </summary>
        public unsafe    void SetCellTypeToVertex()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // Each named setter changes the type of this same native cell in place. Wrappers
            // obtained earlier from GetPoints or GetPointIds wrap native pointers, and those
            // pointers may no longer refer to the new type's data.
            Module1.SetCellTypeToVertex(tmp0);
        }

        /// <summary>
        /// Set the cell type to poly vertex.
        /// </summary>
        public unsafe    void SetCellTypeToPolyVertex()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // Selects the poly vertex type, which takes a variable number of points.
            Module1.SetCellTypeToPolyVertex(tmp0);
        }

        /// <summary>
        /// Set the cell type to line.
        /// </summary>
        public unsafe    void SetCellTypeToLine()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToLine(tmp0);
        }

        /// <summary>
        /// Set the cell type to poly line.
        /// </summary>
        public unsafe    void SetCellTypeToPolyLine()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToPolyLine(tmp0);
        }

        /// <summary>
        /// Set the cell type to triangle.
        /// </summary>
        public unsafe    void SetCellTypeToTriangle()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToTriangle(tmp0);
        }

        /// <summary>
        /// Set the cell type to triangle strip.
        /// </summary>
        public unsafe    void SetCellTypeToTriangleStrip()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToTriangleStrip(tmp0);
        }

        /// <summary>
        /// Set the cell type to polygon.
        /// </summary>
        public unsafe    void SetCellTypeToPolygon()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // Selects the polygon type, which takes a variable number of points.
            Module1.SetCellTypeToPolygon(tmp0);
        }

        /// <summary>
        /// Set the cell type to pixel.
        /// </summary>
        public unsafe    void SetCellTypeToPixel()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToPixel(tmp0);
        }

        /// <summary>
        /// Set the cell type to quad.
        /// </summary>
        public unsafe    void SetCellTypeToQuad()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuad(tmp0);
        }

        /// <summary>
        /// Set the cell type to tetra.
        /// </summary>
        public unsafe    void SetCellTypeToTetra()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToTetra(tmp0);
        }

        /// <summary>
        /// Set the cell type to voxel.
        /// </summary>
        public unsafe    void SetCellTypeToVoxel()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToVoxel(tmp0);
        }

        /// <summary>
        /// Set the cell type to hexahedron.
        /// </summary>
        public unsafe    void SetCellTypeToHexahedron()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToHexahedron(tmp0);
        }

        /// <summary>
        /// Set the cell type to wedge.
        /// </summary>
        public unsafe    void SetCellTypeToWedge()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToWedge(tmp0);
        }

        /// <summary>
        /// Set the cell type to pyramid.
        /// </summary>
        public unsafe    void SetCellTypeToPyramid()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToPyramid(tmp0);
        }

        /// <summary>
        /// Set the cell type to pentagonal prism.
        /// </summary>
        public unsafe    void SetCellTypeToPentagonalPrism()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToPentagonalPrism(tmp0);
        }

        /// <summary>
        /// Set the cell type to hexagonal prism.
        /// </summary>
        public unsafe    void SetCellTypeToHexagonalPrism()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToHexagonalPrism(tmp0);
        }

        /// <summary>
        /// Set the cell type to convex point set.
        /// </summary>
        public unsafe    void SetCellTypeToConvexPointSet()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // Selects the convex point set type.
            Module1.SetCellTypeToConvexPointSet(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic edge.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticEdge()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The quadratic setters select higher-order cell types. GetNumberOfPoints and
            // GetPointId ranges follow whichever type was set last.
            Module1.SetCellTypeToQuadraticEdge(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic triangle.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticTriangle()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuadraticTriangle(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic quad.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticQuad()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuadraticQuad(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic tetra.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticTetra()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuadraticTetra(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic hexahedron.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticHexahedron()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuadraticHexahedron(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic wedge.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticWedge()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuadraticWedge(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic pyramid.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticPyramid()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuadraticPyramid(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic linear quad.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticLinearQuad()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            // The mixed-order setters from here on select their own types.
            Module1.SetCellTypeToQuadraticLinearQuad(tmp0);
        }

        /// <summary>
        /// Set the cell type to biquadratic quad.
        /// </summary>
        public unsafe    void SetCellTypeToBiQuadraticQuad()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToBiQuadraticQuad(tmp0);
        }

        /// <summary>
        /// Set the cell type to quadratic linear wedge.
        /// </summary>
        public unsafe    void SetCellTypeToQuadraticLinearWedge()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToQuadraticLinearWedge(tmp0);
        }

        /// <summary>
        /// Set the cell type to biquadratic quadratic wedge.
        /// </summary>
        public unsafe    void SetCellTypeToBiQuadraticQuadraticWedge()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToBiQuadraticQuadraticWedge(tmp0);
        }

        /// <summary>
        /// Set the cell type to triquadratic hexahedron.
        /// </summary>
        public unsafe    void SetCellTypeToTriQuadraticHexahedron()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToTriQuadraticHexahedron(tmp0);
        }

        /// <summary>
        /// Set the cell type to biquadratic quadratic hexahedron.
        /// </summary>
        public unsafe    void SetCellTypeToBiQuadraticQuadraticHexahedron()
        {
            global::vtkGenericCell *tmp0 = Module1.vtkGenericCell_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp0 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }

            Module1.SetCellTypeToBiQuadraticQuadraticHexahedron(tmp0);
        }

        /// <summary>
        /// Return a cell of the given integer cell type.
        /// </summary>
        public static unsafe    vtkCell InstantiateCell(int cellType)
        {
            // This is a static factory that does not use this instance. The native cell comes
            // straight from the cell type code, so no downcast guard applies.
            global::vtkCell *tmp0 = Module1.InstantiateCell(cellType);
            IntPtr tmp1 = new IntPtr(tmp0);
            // The result is wrapped as plain vtkCell, not vtkGenericCell, so only the vtkCell
            // members are available on it.
            return new vtkCell(tmp1, false);
        }

        /// <summary>
        /// Create a new native generic cell and wrap it.
        /// </summary>
        public     unsafe vtkGenericCell() : base(false)
        {
            // The flag is set only after the native pointer is stored. A failure in
            // vtkGenericCell_new or SetNativePointer disposes the wrapper in the finally block
            // before the exception propagates.
            bool tmp0 = false;

            try
            {
                IntPtr tmp1 = new IntPtr(Module1.vtkGenericCell_new());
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
        /// Create a vtkGenericCell wrapper around a native C++ vtkGenericCell
        /// without constructing a new underlying C++ object.
        /// 
        /// If donothing is set to true, the wrapped object will not be
        /// registered with the C#-interpreter, and nothing will happen
        /// when the wrapper is constructed. This mode is used internally
        /// in the VTK.NET framework and should not be use by client code.
        /// </summary>
        public     vtkGenericCell([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Create a vtkGenericCell wrapper around a native C++ vtkGenericCell
        /// </summary>
        public unsafe vtkGenericCell(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private         void vtkGenericCell_finalizeGarbageCollect()
        {
        }

        /// <summary>
        /// As in vtkCell, the local hook runs only on explicit disposal, and base.Dispose(true) is
        /// guaranteed by the finally block. The finalizer path goes straight to
        /// base.Dispose(false).
        /// </summary>
        protected override void     Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    vtkGenericCell_finalizeGarbageCollect();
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
