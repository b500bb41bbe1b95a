/*
 * Wraps a native BSP cuts object so managed code can build it from a k-d node tree, read that tree
 * back and print it. Every method converts the stored m_instance handle with Module1.ToBSPCuts and
 * forwards to a matching Module1 function, so the native object must exist before any call. The
 * default constructor creates that object, and Dispose passes release on to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public class vtkBSPCuts : vtkObject
{
    unsafe public string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            // The class name arrives as an ANSI char pointer. Marshal.PtrToStringAnsi copies it
            // into a new managed string and returns null for a zero pointer.
            sbyte* tmp = Module1.vtkObjectBase_GetClassName((vtkObjectBase*)Module1.ToBSPCuts(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    unsafe public vtkBSPCuts NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            vtkBSPCuts* tmp = Module1.vtkBSPCuts_NewInstance(Module1.ToBSPCuts(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkBSPCuts(ret, false);
    }

    unsafe public static vtkBSPCuts SafeDownCast(vtkObject o)
    {
        IntPtr ret;
        unsafe
        {
            // Accepts any vtkObject wrapper. Its native pointer is taken as the common base type,
            // and the native cast result is wrapped as is, with false passed for bConst.
            vtkBSPCuts* tmp = Module1.vtkBSPCuts_SafeDownCast((vtkObjectBase*)Module1.ToObjectBase(((vtkObjectBase)o).GetNativePointer()));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkBSPCuts(ret, false);
    }

    unsafe public void CreateCuts(vtkKdNode kd)
    {
        vtkKdNode* native_kd = Module1.ToKdNode(((vtkObjectBase)kd).GetNativePointer());
        // Only the native node pointer is passed on. This wrapper keeps no field referring to kd.
        Module1.vtkBSPCuts_CreateCuts(Module1.ToBSPCuts(m_instance), native_kd);
    }

    unsafe public vtkKdNode GetKdNodeTree()
    {
        IntPtr ret;
        unsafe
        {
            vtkKdNode* tmp = Module1.vtkBSPCuts_GetKdNodeTree(Module1.ToBSPCuts(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        // Each call builds a fresh vtkKdNode wrapper around the returned pointer, so two calls
        // give two distinct managed objects for the same native tree.
        return new vtkKdNode(ret, false);
    }

    unsafe public void PrintTree()
    {
        Module1.vtkBSPCuts_PrintTree(Module1.ToBSPCuts(m_instance));
    }

    unsafe public void PrintArrays()
    {
        Module1.vtkBSPCuts_PrintArrays(Module1.ToBSPCuts(m_instance));
    }

    unsafe public vtkBSPCuts() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            // If New or SetNativePointer throws, ownsHandle stays false and the finally block
            // disposes the base part of this half-built object.
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkBSPCuts_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkBSPCuts([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkBSPCuts(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
