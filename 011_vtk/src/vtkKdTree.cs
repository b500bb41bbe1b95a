/*
 * Managed front end to a native k-d tree locator. Data sets are added, replaced or removed,
 * partitioning along chosen axes can be switched off, and the tree then answers region, cell-list
 * and point queries. Each method converts m_instance with Module1.ToKdTree, converts any wrapper
 * arguments to native pointers and forwards them. Returned objects are wrapped in fresh managed
 * instances with bConst false. Several queries come as overloads that pick a data set by wrapper,
 * by int index or not at all, and CopyTree is static, working on a vtkKdNode without any tree
 * instance.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public class vtkKdTree : vtkLocator
{
    /// <summary>
    /// new hides the GetClassName inherited through vtkLocator. The native name is copied into a
    /// managed string.
    /// </summary>
    unsafe public new string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            sbyte* tmp = Module1.vtkObjectBase_GetClassName((vtkObjectBase*)Module1.ToKdTree(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    unsafe public vtkKdTree NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            vtkKdTree* tmp = Module1.vtkKdTree_NewInstance(Module1.ToKdTree(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkKdTree(ret, false);
    }

    unsafe public static new vtkKdTree SafeDownCast(vtkObject o)
    {
        IntPtr ret;
        unsafe
        {
            vtkKdTree* tmp = Module1.vtkKdTree_SafeDownCast((vtkObjectBase*)Module1.ToObjectBase(((vtkObjectBase)o).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkKdTree(ret, false);
    }

    unsafe public void SetCuts(vtkBSPCuts cuts)
    {
        vtkBSPCuts* native_cuts = Module1.ToBSPCuts(((vtkObjectBase)cuts).GetNativePointer());
        // Hands over the native cuts pointer. No managed reference to cuts is kept by this
        // wrapper.
        Module1.vtkKdTree_SetCuts(Module1.ToKdTree(m_instance), native_cuts);
    }

    unsafe public void OmitXPartitioning()
    {
        // Each Omit call takes no arguments, so the axes affected are chosen only by which method
        // is called.
        Module1.vtkKdTree_OmitXPartitioning(Module1.ToKdTree(m_instance));
    }

    unsafe public void OmitYPartitioning()
    {
        Module1.vtkKdTree_OmitYPartitioning(Module1.ToKdTree(m_instance));
    }

    unsafe public void OmitZPartitioning()
    {
        Module1.vtkKdTree_OmitZPartitioning(Module1.ToKdTree(m_instance));
    }

    unsafe public void OmitXYPartitioning()
    {
        Module1.vtkKdTree_OmitXYPartitioning(Module1.ToKdTree(m_instance));
    }

    unsafe public void OmitYZPartitioning()
    {
        Module1.vtkKdTree_OmitYZPartitioning(Module1.ToKdTree(m_instance));
    }

    unsafe public void OmitZXPartitioning()
    {
        Module1.vtkKdTree_OmitZXPartitioning(Module1.ToKdTree(m_instance));
    }

    unsafe public void OmitNoPartitioning()
    {
        Module1.vtkKdTree_OmitNoPartitioning(Module1.ToKdTree(m_instance));
    }

    unsafe public void SetNthDataSet(int index, vtkDataSet set)
    {
        vtkDataSet* native_set = Module1.ToDataSet(((vtkObjectBase)set).GetNativePointer());
        // index is forwarded with no managed range check alongside the native set pointer, so any
        // limits are enforced natively.
        Module1.vtkKdTree_SetNthDataSet(Module1.ToKdTree(m_instance), index, native_set);
    }

    unsafe public void RemoveDataSet(vtkDataSet set)
    {
        vtkDataSet* native_set = Module1.ToDataSet(((vtkObjectBase)set).GetNativePointer());
        // Removal by object passes the native pointer of set, so two different wrappers around the
        // same native data set pass the same value.
        Module1.vtkKdTree_RemoveDataSet(Module1.ToKdTree(m_instance), native_set);
    }

    unsafe public void RemoveDataSet(int index)
    {
        // Removal by position sends only the int index.
        Module1.vtkKdTree_RemoveDataSet(Module1.ToKdTree(m_instance), index);
    }

    unsafe public void AddDataSet(vtkDataSet set)
    {
        vtkDataSet* native_set = Module1.ToDataSet(((vtkObjectBase)set).GetNativePointer());
        Module1.vtkKdTree_AddDataSet(Module1.ToKdTree(m_instance), native_set);
    }

    unsafe public int GetNumberOfDataSets()
    {
        int ret = Module1.vtkKdTree_GetNumberOfDataSets(Module1.ToKdTree(m_instance));
        return ret;
    }

    /// <summary>
    /// This overload returns an int for a data set wrapper, while GetDataSet(int) below returns a
    /// wrapper. The argument type alone picks between them.
    /// </summary>
    unsafe public int GetDataSet(vtkDataSet set)
    {
        vtkDataSet* native_set = Module1.ToDataSet(((vtkObjectBase)set).GetNativePointer());
        int ret = Module1.vtkKdTree_GetDataSet(Module1.ToKdTree(m_instance), native_set);
        return ret;
    }

    unsafe public vtkDataSet GetDataSet(int n)
    {
        IntPtr ret;
        unsafe
        {
            vtkDataSet* tmp = Module1.vtkKdTree_GetDataSet(Module1.ToKdTree(m_instance), n);
            ret = new System.IntPtr((void*) tmp);
        }
        // A new vtkDataSet wrapper is made on every call, even for the same n, so results should
        // not be compared by reference.
        return new vtkDataSet(ret, false);
    }

    unsafe public void PrintTree()
    {
        Module1.vtkKdTree_PrintTree(Module1.ToKdTree(m_instance));
    }

    unsafe public void PrintVerboseTree()
    {
        Module1.vtkKdTree_PrintVerboseTree(Module1.ToKdTree(m_instance));
    }

    unsafe public void PrintRegion(int id)
    {
        Module1.vtkKdTree_PrintRegion(Module1.ToKdTree(m_instance), id);
    }

    unsafe public void CreateCellLists()
    {
        Module1.vtkKdTree_CreateCellLists(Module1.ToKdTree(m_instance));
    }

    unsafe public void DeleteCellLists()
    {
        Module1.vtkKdTree_DeleteCellLists(Module1.ToKdTree(m_instance));
    }

    unsafe public vtkIdList GetCellList(int regionID)
    {
        IntPtr ret;
        unsafe
        {
            // The native list pointer is wrapped directly, and no managed copy of the ids is made.
            vtkIdList* tmp = Module1.vtkKdTree_GetCellList(Module1.ToKdTree(m_instance), regionID);
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkIdList(ret, false);
    }

    unsafe public vtkIdList GetBoundaryCellList(int regionID)
    {
        IntPtr ret;
        unsafe
        {
            // Same wrapping as GetCellList, for the native boundary list of the region.
            vtkIdList* tmp = Module1.vtkKdTree_GetBoundaryCellList(Module1.ToKdTree(m_instance), regionID);
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkIdList(ret, false);
    }

    unsafe public int GetCellLists(vtkIntArray regions, vtkIdList inRegionCells, vtkIdList onBoundaryCells)
    {
        // All three wrappers are converted first. Their native pointers are forwarded in the order
        // regions, inRegionCells, onBoundaryCells.
        vtkIntArray* native_regions = Module1.ToIntArray(((vtkObjectBase)regions).GetNativePointer());
        vtkIdList* native_inRegionCells = Module1.ToIdList(((vtkObjectBase)inRegionCells).GetNativePointer());
        vtkIdList* native_onBoundaryCells = Module1.ToIdList(((vtkObjectBase)onBoundaryCells).GetNativePointer());
        int ret = Module1.vtkKdTree_GetCellLists(Module1.ToKdTree(m_instance), native_regions, native_inRegionCells, native_onBoundaryCells);
        return ret;
    }

    unsafe public int GetCellLists(vtkIntArray regions, vtkDataSet set, vtkIdList inRegionCells, vtkIdList onBoundaryCells)
    {
        vtkIntArray* native_regions = Module1.ToIntArray(((vtkObjectBase)regions).GetNativePointer());
        // Same as the overload above, but the native data set pointer is added between regions and
        // the id lists.
        vtkDataSet* native_set = Module1.ToDataSet(((vtkObjectBase)set).GetNativePointer());
        vtkIdList* native_inRegionCells = Module1.ToIdList(((vtkObjectBase)inRegionCells).GetNativePointer());
        vtkIdList* native_onBoundaryCells = Module1.ToIdList(((vtkObjectBase)onBoundaryCells).GetNativePointer());
        int ret = Module1.vtkKdTree_GetCellLists(Module1.ToKdTree(m_instance), native_regions, native_set, native_inRegionCells, native_onBoundaryCells);
        return ret;
    }

    unsafe public int GetCellLists(vtkIntArray regions, int set, vtkIdList inRegionCells, vtkIdList onBoundaryCells)
    {
        // Here int set picks a data set by index, so a literal such as 0 selects this overload
        // rather than the wrapper one.
        vtkIntArray* native_regions = Module1.ToIntArray(((vtkObjectBase)regions).GetNativePointer());
        vtkIdList* native_inRegionCells = Module1.ToIdList(((vtkObjectBase)inRegionCells).GetNativePointer());
        vtkIdList* native_onBoundaryCells = Module1.ToIdList(((vtkObjectBase)onBoundaryCells).GetNativePointer());
        int ret = Module1.vtkKdTree_GetCellLists(Module1.ToKdTree(m_instance), native_regions, set, native_inRegionCells, native_onBoundaryCells);
        return ret;
    }

    unsafe public int GetRegionContainingCell(int cellID)
    {
        // With a single int, the native overload that takes only cellID is called.
        int ret = Module1.vtkKdTree_GetRegionContainingCell(Module1.ToKdTree(m_instance), cellID);
        return ret;
    }

    unsafe public int GetRegionContainingCell(int set, int cellID)
    {
        // With two ints, the first is the set index. For example, GetRegionContainingCell(1, 7)
        // asks about cell 7 of set 1.
        int ret = Module1.vtkKdTree_GetRegionContainingCell(Module1.ToKdTree(m_instance), set, cellID);
        return ret;
    }

    unsafe public int GetRegionContainingCell(vtkDataSet set, int cellID)
    {
        vtkDataSet* native_set = Module1.ToDataSet(((vtkObjectBase)set).GetNativePointer());
        int ret = Module1.vtkKdTree_GetRegionContainingCell(Module1.ToKdTree(m_instance), native_set, cellID);
        return ret;
    }

    unsafe public int GetRegionContainingPoint(double x, double y, double z)
    {
        int ret = Module1.vtkKdTree_GetRegionContainingPoint(Module1.ToKdTree(m_instance), x, y, z);
        return ret;
    }

    unsafe public void BuildLocatorFromPoints(vtkPoints ptArray)
    {
        vtkPoints* native_ptArray = Module1.ToPoints(((vtkObjectBase)ptArray).GetNativePointer());
        // Builds from a points object handed over by native pointer. The data sets added through
        // AddDataSet are not passed in this call.
        Module1.vtkKdTree_BuildLocatorFromPoints(Module1.ToKdTree(m_instance), native_ptArray);
    }

    unsafe public vtkIdTypeArray BuildMapForDuplicatePoints(float tolerance)
    {
        IntPtr ret;
        unsafe
        {
            // tolerance is a float, so a double needs an explicit cast such as (float)0.001,
            // because C# has no implicit double-to-float conversion.
            vtkIdTypeArray* tmp = Module1.vtkKdTree_BuildMapForDuplicatePoints(Module1.ToKdTree(m_instance), tolerance);
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkIdTypeArray(ret, false);
    }

    unsafe public int FindPoint(double x, double y, double z)
    {
        int ret = Module1.vtkKdTree_FindPoint(Module1.ToKdTree(m_instance), x, y, z);
        return ret;
    }

    unsafe public vtkIdTypeArray GetPointsInRegion(int regionId)
    {
        IntPtr ret;
        unsafe
        {
            vtkIdTypeArray* tmp = Module1.vtkKdTree_GetPointsInRegion(Module1.ToKdTree(m_instance), regionId);
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkIdTypeArray(ret, false);
    }

    unsafe public int NewGeometry()
    {
        int ret = Module1.vtkKdTree_NewGeometry(Module1.ToKdTree(m_instance));
        return ret;
    }

    unsafe public static vtkKdNode CopyTree(vtkKdNode kd)
    {
        IntPtr ret;
        unsafe
        {
            // Static, so only the source node is converted and passed. The returned native node is
            // wrapped in a new vtkKdNode with bConst false.
            vtkKdNode* tmp = Module1.vtkKdTree_CopyTree(Module1.ToKdNode(((vtkObjectBase)kd).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkKdNode(ret, false);
    }

    unsafe public vtkKdTree() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            // Created after base(false) so that a throw before ownsHandle becomes true leads to
            // base.Dispose(true) in the finally block.
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkKdTree_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkKdTree([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkKdTree(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Explicit disposal goes to base.Dispose(true) and the finalizer path to base.Dispose(false).
    /// No state of this class is released here.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
        if (disposing == true) {
            try {
                base.Dispose(true);
            } finally {
            }
        } else {
            base.Dispose(false);
        }
    }

}
}
