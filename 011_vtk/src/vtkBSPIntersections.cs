using System;
using System.Runtime.InteropServices;

namespace vtk {
/// <summary>
/// Exposes the region intersection queries of a native BSP intersections object to managed code. A
/// vtkBSPCuts is attached with SetCuts, and callers then ask for the region count or test a box, a
/// sphere or a cell against a region id. Each method converts m_instance with
/// Module1.ToBSPIntersections, forwards its arguments unchanged and returns the native int result
/// as is. The data-bounds setting has one int setter and an On/Off pair, all reaching the same
/// native object.
/// </summary>
public class vtkBSPIntersections : vtkObject
{
    unsafe public string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            sbyte* tmp = Module1.vtkObjectBase_GetClassName((vtkObjectBase*)Module1.ToBSPIntersections(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    unsafe public vtkBSPIntersections NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            vtkBSPIntersections* tmp = Module1.vtkBSPIntersections_NewInstance(Module1.ToBSPIntersections(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkBSPIntersections(ret, false);
    }

    unsafe public static vtkBSPIntersections SafeDownCast(vtkObject o)
    {
        IntPtr ret;
        unsafe
        {
            vtkBSPIntersections* tmp = Module1.vtkBSPIntersections_SafeDownCast((vtkObjectBase*)Module1.ToObjectBase(((vtkObjectBase)o).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkBSPIntersections(ret, false);
    }

    unsafe public void SetCuts(vtkBSPCuts cuts)
    {
        vtkBSPCuts* native_cuts = Module1.ToBSPCuts(((vtkObjectBase)cuts).GetNativePointer());
        // Only the native pointer of cuts is handed over. This wrapper keeps no managed reference
        // to it.
        Module1.vtkBSPIntersections_SetCuts(Module1.ToBSPIntersections(m_instance), native_cuts);
    }

    unsafe public int GetNumberOfRegions()
    {
        int ret = Module1.vtkBSPIntersections_GetNumberOfRegions(Module1.ToBSPIntersections(m_instance));
        return ret;
    }

    unsafe public int IntersectsBox(int regionId, double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
    {
        // The box is given as min/max pairs per axis in x, y, z order, matching the native
        // argument order. For example, the unit cube at the origin is (0, 1, 0, 1, 0, 1).
        int ret = Module1.vtkBSPIntersections_IntersectsBox(Module1.ToBSPIntersections(m_instance), regionId, xmin, xmax, ymin, ymax, zmin, zmax);
        return ret;
    }

    unsafe public int IntersectsSphere2(int regionId, double x, double y, double z, double rSquared)
    {
        // No squaring happens here, and rSquared is forwarded untouched. A caller holding a radius
        // of 3 therefore passes 9.
        int ret = Module1.vtkBSPIntersections_IntersectsSphere2(Module1.ToBSPIntersections(m_instance), regionId, x, y, z, rSquared);
        return ret;
    }

    unsafe public int IntersectsCell(int regionId, vtkCell cell, int cellRegion)
    {
        // The cell is converted to its native pointer first. regionId and cellRegion go through as
        // plain ints on either side of it.
        vtkCell* native_cell = Module1.ToCell(((vtkObjectBase)cell).GetNativePointer());
        int ret = Module1.vtkBSPIntersections_IntersectsCell(Module1.ToBSPIntersections(m_instance), regionId, native_cell, cellRegion);
        return ret;
    }

    unsafe public void SetComputeIntersectionsUsingDataBounds(int c)
    {
        // c is an int, not a bool, and whatever value the caller gives reaches the native setter
        // unchanged.
        Module1.vtkBSPIntersections_SetComputeIntersectionsUsingDataBounds(Module1.ToBSPIntersections(m_instance), c);
    }

    unsafe public void ComputeIntersectionsUsingDataBoundsOn()
    {
        Module1.vtkBSPIntersections_ComputeIntersectionsUsingDataBoundsOn(Module1.ToBSPIntersections(m_instance));
    }

    unsafe public void ComputeIntersectionsUsingDataBoundsOff()
    {
        Module1.vtkBSPIntersections_ComputeIntersectionsUsingDataBoundsOff(Module1.ToBSPIntersections(m_instance));
    }

    unsafe public vtkBSPIntersections() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            // base(false) has already run without making a native object, so the object is created
            // here where a failure can be undone by the finally block.
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkBSPIntersections_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkBSPIntersections([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer instead of creating one. NewInstance and SafeDownCast above
    /// use this constructor with bConst false.
    /// </summary>
    public vtkBSPIntersections(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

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
