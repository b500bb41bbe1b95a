/*
 * Managed handle on one native k-d tree node. It sets the node's spatial and data bounds, links it
 * to left, right and up nodes, and forwards containment, intersection and distance queries to
 * native code. Methods convert m_instance with Module1.ToKdNode, and most queries take a
 * useDataBounds int that is forwarded as is alongside the coordinates. Explicit disposal runs
 * DestroyManaged before the base release.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public class vtkKdNode : vtkObject
{
    unsafe public string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            // Unlike the other methods, the handle is converted straight to the base object
            // pointer with ToObjectBase rather than through ToKdNode.
            sbyte* tmp = Module1.vtkObjectBase_GetClassName(Module1.ToObjectBase(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    unsafe public vtkKdNode NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            // global:: selects the vtkKdNode type in the global namespace. Without it, the name
            // resolves to this managed class inside namespace vtk.
            global::vtkKdNode* tmp = Module1.vtkKdNode_NewInstance(Module1.ToKdNode(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkKdNode(ret, false);
    }

    unsafe public static vtkKdNode SafeDownCast(vtkObject o)
    {
        IntPtr ret;
        unsafe
        {
            global::vtkKdNode* tmp = Module1.vtkKdNode_SafeDownCast((global::vtkObjectBase*)Module1.ToObjectBase(((vtkObjectBase)o).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkKdNode(ret, false);
    }

    unsafe public void SetBounds(double x1, double x2, double y1, double y2, double z1, double z2)
    {
        // Bounds come as min/max pairs in x, y, z order: x1, x2, then y1, y2, then z1, z2,
        // forwarded in that order.
        Module1.vtkKdNode_SetBounds(Module1.ToKdNode(m_instance), x1, x2, y1, y2, z1, z2);
    }

    unsafe public void SetDataBounds(double x1, double x2, double y1, double y2, double z1, double z2)
    {
        Module1.vtkKdNode_SetDataBounds(Module1.ToKdNode(m_instance), x1, x2, y1, y2, z1, z2);
    }

    unsafe public void AddChildNodes(vtkKdNode left, vtkKdNode right)
    {
        // Both children are converted before the native call, so only their native pointers are
        // linked. The managed left and right wrappers are not stored.
        global::vtkKdNode* native_left = Module1.ToKdNode(((vtkObjectBase)left).GetNativePointer());
        global::vtkKdNode* native_right = Module1.ToKdNode(((vtkObjectBase)right).GetNativePointer());
        Module1.vtkKdNode_AddChildNodes(Module1.ToKdNode(m_instance), native_left, native_right);
    }

    unsafe public void DeleteChildNodes()
    {
        Module1.vtkKdNode_DeleteChildNodes(Module1.ToKdNode(m_instance));
    }

    unsafe public void SetLeft(vtkKdNode left)
    {
        global::vtkKdNode* native_left = Module1.ToKdNode(((vtkObjectBase)left).GetNativePointer());
        Module1.vtkKdNode_SetLeft(Module1.ToKdNode(m_instance), native_left);
    }

    unsafe public void SetRight(vtkKdNode right)
    {
        global::vtkKdNode* native_right = Module1.ToKdNode(((vtkObjectBase)right).GetNativePointer());
        Module1.vtkKdNode_SetRight(Module1.ToKdNode(m_instance), native_right);
    }

    unsafe public void SetUp(vtkKdNode up)
    {
        global::vtkKdNode* native_up = Module1.ToKdNode(((vtkObjectBase)up).GetNativePointer());
        // Only the up link of this node is set by this call. No child link is set on the managed
        // side.
        Module1.vtkKdNode_SetUp(Module1.ToKdNode(m_instance), native_up);
    }

    unsafe public int IntersectsBox(double x1, double x2, double y1, double y2, double z1, double z2, int useDataBounds)
    {
        int ret = Module1.vtkKdNode_IntersectsBox(Module1.ToKdNode(m_instance), x1, x2, y1, y2, z1, z2, useDataBounds);
        return ret;
    }

    unsafe public int IntersectsSphere2(double x, double y, double z, double rSquared, int useDataBounds)
    {
        // rSquared is forwarded untouched, so the squared radius must be passed, for example 4 for
        // a radius of 2.
        int ret = Module1.vtkKdNode_IntersectsSphere2(Module1.ToKdNode(m_instance), x, y, z, rSquared, useDataBounds);
        return ret;
    }

    unsafe public int IntersectsRegion(vtkPlanesIntersection pi, int useDataBounds)
    {
        // Takes a planes-intersection object instead of coordinates. Its native pointer comes from
        // the vtkPlanesIntersection wrapper.
        global::vtkPlanesIntersection* native_pi = Module1.ToPlanesIntersection(((vtkObjectBase)pi).GetNativePointer());
        int ret = Module1.vtkKdNode_IntersectsRegion(Module1.ToKdNode(m_instance), native_pi, useDataBounds);
        return ret;
    }

    unsafe public int ContainsBox(double x1, double x2, double y1, double y2, double z1, double z2, int useDataBounds)
    {
        int ret = Module1.vtkKdNode_ContainsBox(Module1.ToKdNode(m_instance), x1, x2, y1, y2, z1, z2, useDataBounds);
        return ret;
    }

    unsafe public int ContainsPoint(double x, double y, double z, int useDataBounds)
    {
        int ret = Module1.vtkKdNode_ContainsPoint(Module1.ToKdNode(m_instance), x, y, z, useDataBounds);
        return ret;
    }

    unsafe public double GetDistance2ToBoundary(double x, double y, double z, int useDataBounds)
    {
        // The native double is returned directly, and no square root is taken on the managed side.
        double ret = Module1.vtkKdNode_GetDistance2ToBoundary(Module1.ToKdNode(m_instance), x, y, z, useDataBounds);
        return ret;
    }

    unsafe public double GetDistance2ToInnerBoundary(double x, double y, double z)
    {
        // Unlike GetDistance2ToBoundary, this takes no useDataBounds flag, and only x, y and z are
        // forwarded.
        double ret = Module1.vtkKdNode_GetDistance2ToInnerBoundary(Module1.ToKdNode(m_instance), x, y, z);
        return ret;
    }

    unsafe public void PrintNode(int depth)
    {
        // depth is forwarded as given. The managed side does no formatting or writing of its own.
        Module1.vtkKdNode_PrintNode(Module1.ToKdNode(m_instance), depth);
    }

    unsafe public void PrintVerboseNode(int depth)
    {
        Module1.vtkKdNode_PrintVerboseNode(Module1.ToKdNode(m_instance), depth);
    }

    unsafe public vtkKdNode() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkKdNode_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkKdNode([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkKdNode(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Runs first on explicit disposal, ahead of the base release. It holds no managed state of its
    /// own.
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
                // Placed in finally so the base still releases even if DestroyManaged throws.
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }

}
}
