/*
 * Managed wrapper for a native cell-center depth sort, which is a kind of vtkVisibilitySort.
 * Beyond the inherited direction setters, it adds only the class name, instance creation and
 * down-cast calls. Each call converts m_instance with Module1.ToCellCenterDepthSort and wraps any
 * returned pointer in a new managed object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public class vtkCellCenterDepthSort : vtkVisibilitySort
{
    unsafe public string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            sbyte* tmp = Module1.vtkObjectBase_GetClassName((vtkObjectBase*)Module1.ToCellCenterDepthSort(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    unsafe public vtkCellCenterDepthSort NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            vtkCellCenterDepthSort* tmp = Module1.vtkCellCenterDepthSort_NewInstance(Module1.ToCellCenterDepthSort(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkCellCenterDepthSort(ret, false);
    }

    /// <summary>
    /// new marks this as hiding any inherited SafeDownCast, so which method runs depends on the
    /// static type named at the call site. Here the result is always typed vtkCellCenterDepthSort.
    /// </summary>
    unsafe public static new vtkCellCenterDepthSort SafeDownCast(vtkObject o)
    {
        IntPtr ret;
        unsafe
        {
            vtkCellCenterDepthSort* tmp = Module1.vtkCellCenterDepthSort_SafeDownCast((vtkObjectBase*)Module1.ToObjectBase(((vtkObjectBase)o).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkCellCenterDepthSort(ret, false);
    }

    unsafe public vtkCellCenterDepthSort() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            // The native object is created inside the try so that, if creation or SetNativePointer
            // throws, ownsHandle is still false and the base is disposed.
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkCellCenterDepthSort_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkCellCenterDepthSort([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkCellCenterDepthSort(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Both branches defer to the base. By the usual Dispose pattern, true means explicit disposal
    /// and false means the finalizer path.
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
