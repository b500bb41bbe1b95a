using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Managed wrapper for the native adaptive octree data set; each call checks the native pointer
    /// first and then forwards to it.
    /// </summary>
    public unsafe class vtkHyperOctree : vtkDataSet
    {
        /// <summary>
        /// Cell data.
        /// </summary>
        public static vtkInformationIntegerKey LEVELS()
        {
            // The cast widens the raw native return to the key type before it is wrapped.
            global::vtkInformationIntegerKey* tempReturn0 = (global::vtkInformationIntegerKey*)(Native.vtkHyperOctree_LEVELS());
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkInformationIntegerKey ret0 = new vtkInformationIntegerKey(ret_instance0, false);
            return ret0;
        }

        public static vtkInformationIntegerKey DIMENSION()
        {
            global::vtkInformationIntegerKey* tempReturn0 = (global::vtkInformationIntegerKey*)(Native.vtkHyperOctree_DIMENSION());
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkInformationIntegerKey ret0 = new vtkInformationIntegerKey(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// SIZES is a double-vector key, unlike LEVELS and DIMENSION, which hold integers.
        /// </summary>
        public static vtkInformationDoubleVectorKey SIZES()
        {
            global::vtkInformationDoubleVectorKey* tempReturn0 = (global::vtkInformationDoubleVectorKey*)(Native.vtkHyperOctree_SIZES());
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkInformationDoubleVectorKey ret0 = new vtkInformationDoubleVectorKey(ret_instance0, false);
            return ret0;
        }

        public new string GetClassName()
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn0 = cppCall->GetClassName();
            IntPtr stringReturn0 = new IntPtr(tempReturn0);
            return Marshal.PtrToStringAnsi(stringReturn0);
        }

        public vtkHyperOctree NewInstance()
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* tempReturn0 = cppCall->NewInstance();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctree ret0 = new vtkHyperOctree(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// A null o throws NullReferenceException before the zero check. When the native cast
        /// fails, the result is a wrapper around a zero pointer rather than null, so check the
        /// native pointer before using it.
        /// </summary>
        public static vtkHyperOctree SafeDownCast(vtkObject o)
        {
            global::vtkObject* native_o = (global::vtkObject*)(o.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_o)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The native cast takes the object-base pointer, so native_o is widened first.
            global::vtkHyperOctree* tempReturn0 = Native.vtkHyperOctree_SafeDownCast((global::vtkObjectBase*)native_o);
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctree ret0 = new vtkHyperOctree(ret_instance0, false);
            return ret0;
        }

        public int GetDimension()
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return cppCall->GetDimension();
        }

        /// <summary>
        /// The value goes to the native tree unchecked; the managed side does no range check on
        /// dim.
        /// </summary>
        public void SetDimension(int dim)
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->SetDimension(dim);
        }

        /// <summary>
        /// Get the number of cells and points within this tree.
        /// Actually, it returns the number of leaves and centers.
        /// GetNumberOfCenters_() use it
        /// </summary>
        public int GetNumberOfLeaves()
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return cppCall->GetNumberOfLeaves();
        }

        /// <summary>
        /// Return the max number of points (aka centers) by level,
        /// as well as points on points.
        /// Note: GetMaxNumberOfPointsInside/OnBoundary()
        ///  <= GetMaxNumber()
        ///    <= GetMaxNumberOfPointsInside/OnBoundary()*2^Dimension
        /// It means that the tree can arguably have more points than estimated.
        /// Actually, when cells centers cross each others,
        /// and come in the outer tree boundary, they have
        /// coincident (duplicate) points.
        /// </summary>
        public int GetMaxNumberOfPoints(int level)
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return cppCall->GetMaxNumberOfPoints(level);
        }

        /// <summary>
        /// Return the max number of points (aka centers) by level,
        /// as well as points on points.
        /// Note: GetMaxNumberOfPointsInside/OnBoundary()
        ///  <= GetMaxNumber()
        ///    <= GetMaxNumberOfPointsInside/OnBoundary()*2^Dimension
        /// It means that the tree can arguably have more points than estimated.
        /// Actually, when cells centers cross each others,
        /// and come in the outer tree boundary, they have
        /// coincident (duplicate) points.
        /// </summary>
        public int GetMaxNumberOfPointsOnBoundary(int level)
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return cppCall->GetMaxNumberOfPointsOnBoundary(level);
        }

        /// <summary>
        /// Return the max number of points (aka centers) by level,
        /// as well as points on points.
        /// Note: GetMaxNumberOfPointsInside/OnBoundary()
        ///  <= GetMaxNumber()
        ///    <= GetMaxNumberOfPointsInside/OnBoundary()*2^Dimension
        /// It means that the tree can arguably have more points than estimated.
        /// Actually, when cells centers cross each others,
        /// and come in the outer tree boundary, they have
        /// coincident (duplicate) points.
        /// </summary>
        public int GetMaxNumberOfCellsOnBoundary(int level)
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return cppCall->GetMaxNumberOfCellsOnBoundary(level);
        }

        /// <summary>
        /// Get the number of levels within this tree. Leaves are not in accounted here.
        /// </summary>
        public int GetNumberOfLevels()
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return cppCall->GetNumberOfLevels();
        }

        /// <summary>
        /// Initialize a new cell cursor for use with this particular type of
        /// HyperOctree. Caller is responsible for calling ->Delete() on the
        /// returned object when finished with it.
        /// </summary>
        public vtkHyperOctreeCursor NewCellCursor()
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreeCursor* tempReturn0 = cppCall->NewCellCursor();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctreeCursor ret0 = new vtkHyperOctreeCursor(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Split the leaf (which means track down it into the tree).
        /// Note: Increments the level counter by one.
        /// </summary>
        public void SubdivideLeaf(vtkHyperOctreeCursor leaf)
        {
            global::vtkHyperOctreeCursor* native_leaf = (global::vtkHyperOctreeCursor*)(leaf.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_leaf)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->SubdivideLeaf(native_leaf);
        }

        /// <summary>
        /// Node is an non terminal node (i.e having leaves as children).
        /// We are going to remove its children and transform the node into
        /// a leaf.
        /// The caller is responsible for deleting the child data.
        /// </summary>
        public void CollapseTerminalNode(vtkHyperOctreeCursor node)
        {
            global::vtkHyperOctreeCursor* native_node = (global::vtkHyperOctreeCursor*)(node.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_node)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->CollapseTerminalNode(native_node);
        }

        /// <summary>
        /// These function return the ids of points on each face (2D or 3D) of given node
        /// for the given level. Cheap call - Only ids are fetched.
        /// On faces (2D on edges), if sibling is true, ids are fetched from sibling,
        /// else ids are fetched from the parent.
        /// </summary>
        public void GetPointsOnFace(vtkHyperOctreeCursor sibling, int face, int level, vtkHyperOctreePointsGrabber grabber)
        {
            global::vtkHyperOctreeCursor* native_sibling = (global::vtkHyperOctreeCursor*)(sibling.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_sibling)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreePointsGrabber* native_grabber = (global::vtkHyperOctreePointsGrabber*)(grabber.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_grabber)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->GetPointsOnFace(native_sibling, face, level, native_grabber);
        }

        /// <summary>
        /// These function return the ids of points on each face (2D or 3D) of given node
        /// for the given level. Cheap call - Only ids are fetched.
        /// On faces (2D on edges), if sibling is true, ids are fetched from sibling,
        /// else ids are fetched from the parent.
        /// </summary>
        public void GetPointsOnEdge(vtkHyperOctreeCursor sibling, int level, int axis, int k, int j, vtkHyperOctreePointsGrabber grabber)
        {
            global::vtkHyperOctreeCursor* native_sibling = (global::vtkHyperOctreeCursor*)(sibling.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_sibling)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreePointsGrabber* native_grabber = (global::vtkHyperOctreePointsGrabber*)(grabber.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_grabber)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->GetPointsOnEdge(native_sibling, level, axis, k, j, native_grabber);
        }

        /// <summary>
        /// These function return the ids of points on each face (2D or 3D) of given node
        /// for the given level. Cheap call - Only ids are fetched.
        /// On faces (2D on edges), if sibling is true, ids are fetched from sibling,
        /// else ids are fetched from the parent.
        /// </summary>
        public void GetPointsOnParentEdge(vtkHyperOctreeCursor cursor, int level, int axis, int k, int j, vtkHyperOctreePointsGrabber grabber)
        {
            global::vtkHyperOctreeCursor* native_cursor = (global::vtkHyperOctreeCursor*)(cursor.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_cursor)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreePointsGrabber* native_grabber = (global::vtkHyperOctreePointsGrabber*)(grabber.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_grabber)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->GetPointsOnParentEdge(native_cursor, level, axis, k, j, native_grabber);
        }

        /// <summary>
        /// These function return the ids of points on each face (2D or 3D) of given node
        /// for the given level. Cheap call - Only ids are fetched.
        /// On faces (2D on edges), if sibling is true, ids are fetched from sibling,
        /// else ids are fetched from the parent.
        /// </summary>
        public void GetPointsOnEdge2D(vtkHyperOctreeCursor sibling, int edge, int level, vtkHyperOctreePointsGrabber grabber)
        {
            global::vtkHyperOctreeCursor* native_sibling = (global::vtkHyperOctreeCursor*)(sibling.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_sibling)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreePointsGrabber* native_grabber = (global::vtkHyperOctreePointsGrabber*)(grabber.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_grabber)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->GetPointsOnEdge2D(native_sibling, edge, level, native_grabber);
        }

        /// <summary>
        /// These function return the ids of points on each face (2D or 3D) of given node
        /// for the given level. Cheap call - Only ids are fetched.
        /// On faces (2D on edges), if sibling is true, ids are fetched from sibling,
        /// else ids are fetched from the parent.
        /// </summary>
        public void GetPointsOnParentEdge2D(vtkHyperOctreeCursor cursor, int edge, int level, vtkHyperOctreePointsGrabber grabber)
        {
            global::vtkHyperOctreeCursor* native_cursor = (global::vtkHyperOctreeCursor*)(cursor.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_cursor)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreePointsGrabber* native_grabber = (global::vtkHyperOctreePointsGrabber*)(grabber.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_grabber)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->GetPointsOnParentEdge2D(native_cursor, edge, level, native_grabber);
        }

        /// <summary>
        /// Vital!
        /// Simple access function to get at cell data. Not for the faint
        /// of heart.
        /// </summary>
        public vtkDataSetAttributes GetLeafData()
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkDataSetAttributes* tempReturn0 = cppCall->GetLeafData();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkDataSetAttributes ret0 = new vtkDataSetAttributes(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// The flag is an int passed through unchanged; no check is made here on which values are
        /// allowed.
        /// </summary>
        public void SetDualGridFlag(int flag)
        {
            global::vtkHyperOctree* cppCall = (global::vtkHyperOctree*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->SetDualGridFlag(flag);
        }

        /// <summary>
        /// This constructor creates its own native tree; if binding fails, the finally block
        /// disposes the wrapper.
        /// </summary>
        public vtkHyperOctree() : base(false)
        {
            bool success = false;
            try
            {
                IntPtr native = new IntPtr(Native.vtkHyperOctree_New());
                this.SetNativePointer(native);
                success = true;
            }
            finally
            {
                if (!success)
                {
                    this.Dispose(true);
                }
            }
        }

        public vtkHyperOctree([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkHyperOctree(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void MarshalDispose()
        {
        }

        /// <summary>
        /// MarshalDispose runs inside try, so base.Dispose(true) still runs if it throws; on the
        /// finalizer path only the base class is called.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    MarshalDispose();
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
