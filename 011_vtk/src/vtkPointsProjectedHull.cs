/*
 * Extends the points wrapper with native queries on hulls of the points projected along the x, y
 * and z axes: rectangle intersection tests per axis, hull sizes and an Update call. Each axis has
 * three RectangleIntersection overloads taking double bounds, float bounds or a vtkPoints region.
 * All are forwarded through Module1.ToPointsProjectedHull with no managed conversion. Each axis
 * test takes the ranges of the other two axes, in the order written in its signature.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public class vtkPointsProjectedHull : vtkPoints
{
    unsafe public new string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            sbyte* tmp = Module1.vtkObjectBase_GetClassName((vtkObjectBase*)Module1.ToPointsProjectedHull(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    unsafe public vtkPointsProjectedHull NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            vtkPointsProjectedHull* tmp = Module1.vtkPointsProjectedHull_NewInstance(Module1.ToPointsProjectedHull(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkPointsProjectedHull(ret, false);
    }

    unsafe public static new vtkPointsProjectedHull SafeDownCast(vtkObject o)
    {
        IntPtr ret;
        unsafe
        {
            vtkPointsProjectedHull* tmp = Module1.vtkPointsProjectedHull_SafeDownCast((vtkObjectBase*)Module1.ToObjectBase(((vtkObjectBase)o).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkPointsProjectedHull(ret, false);
    }

    unsafe public int RectangleIntersectionX(double ymin, double ymax, double zmin, double zmax)
    {
        // For the x test, the rectangle is given in y then z: ymin, ymax, zmin, zmax.
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionX(Module1.ToPointsProjectedHull(m_instance), ymin, ymax, zmin, zmax);
        return ret;
    }

    /// <summary>
    /// With int arguments, C# picks this float overload over the double one, since float converts
    /// implicitly to double and not back. For example, RectangleIntersectionX(0, 1, 0, 1) calls
    /// here.
    /// </summary>
    unsafe public int RectangleIntersectionX(float ymin, float ymax, float zmin, float zmax)
    {
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionX(Module1.ToPointsProjectedHull(m_instance), ymin, ymax, zmin, zmax);
        return ret;
    }

    unsafe public int RectangleIntersectionX(vtkPoints R)
    {
        vtkPoints* native_R = Module1.ToPoints(((vtkObjectBase)R).GetNativePointer());
        // The rectangle comes from the native points of R instead of four numbers.
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionX(Module1.ToPointsProjectedHull(m_instance), native_R);
        return ret;
    }

    /// <summary>
    /// The order here is z before x: zmin, zmax, xmin, xmax. Passing x first would test a different
    /// rectangle.
    /// </summary>
    unsafe public int RectangleIntersectionY(double zmin, double zmax, double xmin, double xmax)
    {
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionY(Module1.ToPointsProjectedHull(m_instance), zmin, zmax, xmin, xmax);
        return ret;
    }

    unsafe public int RectangleIntersectionY(float zmin, float zmax, float xmin, float xmax)
    {
        // Float variant with the same z-then-x order, chosen for int or float arguments.
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionY(Module1.ToPointsProjectedHull(m_instance), zmin, zmax, xmin, xmax);
        return ret;
    }

    unsafe public int RectangleIntersectionY(vtkPoints R)
    {
        vtkPoints* native_R = Module1.ToPoints(((vtkObjectBase)R).GetNativePointer());
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionY(Module1.ToPointsProjectedHull(m_instance), native_R);
        return ret;
    }

    /// <summary>
    /// For the z test, the order is x then y: xmin, xmax, ymin, ymax.
    /// </summary>
    unsafe public int RectangleIntersectionZ(double xmin, double xmax, double ymin, double ymax)
    {
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionZ(Module1.ToPointsProjectedHull(m_instance), xmin, xmax, ymin, ymax);
        return ret;
    }

    unsafe public int RectangleIntersectionZ(float xmin, float xmax, float ymin, float ymax)
    {
        // Float variant with the same x-then-y order.
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionZ(Module1.ToPointsProjectedHull(m_instance), xmin, xmax, ymin, ymax);
        return ret;
    }

    unsafe public int RectangleIntersectionZ(vtkPoints R)
    {
        vtkPoints* native_R = Module1.ToPoints(((vtkObjectBase)R).GetNativePointer());
        int ret = Module1.vtkPointsProjectedHull_RectangleIntersectionZ(Module1.ToPointsProjectedHull(m_instance), native_R);
        return ret;
    }

    unsafe public int GetSizeCCWHullX()
    {
        // Returns the native int as is. Each axis has its own getter.
        int ret = Module1.vtkPointsProjectedHull_GetSizeCCWHullX(Module1.ToPointsProjectedHull(m_instance));
        return ret;
    }

    unsafe public int GetSizeCCWHullY()
    {
        int ret = Module1.vtkPointsProjectedHull_GetSizeCCWHullY(Module1.ToPointsProjectedHull(m_instance));
        return ret;
    }

    unsafe public int GetSizeCCWHullZ()
    {
        int ret = Module1.vtkPointsProjectedHull_GetSizeCCWHullZ(Module1.ToPointsProjectedHull(m_instance));
        return ret;
    }

    unsafe public void Update()
    {
        // Takes no arguments, so any recomputation happens in native code.
        Module1.vtkPointsProjectedHull_Update(Module1.ToPointsProjectedHull(m_instance));
    }

    unsafe public vtkPointsProjectedHull() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            // Creation sits inside the try so that a failure leaves ownsHandle false and triggers
            // base.Dispose(true).
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkPointsProjectedHull_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkPointsProjectedHull([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkPointsProjectedHull(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Explicit disposal and the finalizer path both defer to the base, with the matching flag.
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
