/*
 * Managed wrapper for a native planes-intersection object derived from vtkPlanes. It holds region
 * vertices and tests a region given as points, and the static Convert3DCell builds such an object
 * from a 3D cell. Calls convert m_instance with Module1.ToPlanesIntersection and forward, and
 * returned pointers are wrapped in new managed objects. Explicit disposal runs DestroyManaged
 * before the base release.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public class vtkPlanesIntersection : vtkPlanes
{
    unsafe public new string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            sbyte* tmp = Module1.vtkObjectBase_GetClassName((vtkObjectBase*)Module1.ToPlanesIntersection(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    /// <summary>
    /// new hides the inherited NewInstance so the result is typed vtkPlanesIntersection. A call
    /// through a vtkPlanes reference selects the base method instead.
    /// </summary>
    unsafe public new vtkPlanesIntersection NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            vtkPlanesIntersection* tmp = Module1.vtkPlanesIntersection_NewInstance(Module1.ToPlanesIntersection(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkPlanesIntersection(ret, false);
    }

    unsafe public static new vtkPlanesIntersection SafeDownCast(vtkObject o)
    {
        IntPtr ret;
        unsafe
        {
            vtkPlanesIntersection* tmp = Module1.vtkPlanesIntersection_SafeDownCast((vtkObjectBase*)Module1.ToObjectBase(((vtkObjectBase)o).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkPlanesIntersection(ret, false);
    }

    unsafe public void SetRegionVertices(vtkPoints pts)
    {
        vtkPoints* native_pts = Module1.ToPoints(((vtkObjectBase)pts).GetNativePointer());
        // Only the native points pointer is passed, and the managed pts wrapper is not stored.
        Module1.vtkPlanesIntersection_SetRegionVertices(Module1.ToPlanesIntersection(m_instance), native_pts);
    }

    unsafe public int GetNumRegionVertices()
    {
        int ret = Module1.vtkPlanesIntersection_GetNumRegionVertices(Module1.ToPlanesIntersection(m_instance));
        return ret;
    }

    unsafe public int IntersectsRegion(vtkPoints R)
    {
        vtkPoints* native_R = Module1.ToPoints(((vtkObjectBase)R).GetNativePointer());
        // R is forwarded as a native points pointer, and the int result comes back unchanged.
        int ret = Module1.vtkPlanesIntersection_IntersectsRegion(Module1.ToPlanesIntersection(m_instance), native_R);
        return ret;
    }

    unsafe public static vtkPlanesIntersection Convert3DCell(vtkCell cell)
    {
        IntPtr ret;
        unsafe
        {
            // Static, so it works from the cell alone with no instance needed. The native result
            // is wrapped with bConst false.
            vtkPlanesIntersection* tmp = Module1.vtkPlanesIntersection_Convert3DCell(Module1.ToCell(((vtkObjectBase)cell).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkPlanesIntersection(ret, false);
    }

    unsafe public vtkPlanesIntersection() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            // If New or SetNativePointer throws, ownsHandle stays false and the finally block
            // disposes the base part.
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkPlanesIntersection_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkPlanesIntersection([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkPlanesIntersection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Runs first on explicit disposal, ahead of the base release.
    /// </summary>
    private void DestroyManaged()
    {
    }

    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
        if (disposing == true) {
            try {
                DestroyManaged();
            } finally {
                // In finally so the base release still happens if DestroyManaged throws.
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }

}
}
