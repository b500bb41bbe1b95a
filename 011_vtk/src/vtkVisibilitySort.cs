/*
 * Managed base for native visibility sorts that lets callers choose back-to-front or front-to-back
 * order. vtkCellCenterDepthSort derives from it. Methods convert m_instance with
 * Module1.ToVisibilitySort and forward. Explicit disposal runs DestroyManaged and then the base
 * release in a finally block.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public class vtkVisibilitySort : vtkObject
{
    unsafe public string GetClassName()
    {
        IntPtr ret;
        unsafe
        {
            sbyte* tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)Module1.ToVisibilitySort(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }

    unsafe public vtkVisibilitySort NewInstance()
    {
        IntPtr ret;
        unsafe
        {
            // The native call yields an untyped void*, which is wrapped as a vtkVisibilitySort
            // with bConst false.
            void* tmp = Module1.vtkVisibilitySort_NewInstance(Module1.ToVisibilitySort(m_instance));
            ret = new System.IntPtr((void*) tmp);
        }
        return new vtkVisibilitySort(ret, false);
    }

    unsafe public void SetDirectionToBackToFront()
    {
        // Direction is chosen by which method is called, and no argument is passed to native code.
        Module1.vtkVisibilitySort_SetDirectionToBackToFront(Module1.ToVisibilitySort(m_instance));
    }

    unsafe public void SetDirectionToFrontToBack()
    {
        Module1.vtkVisibilitySort_SetDirectionToFrontToBack(Module1.ToVisibilitySort(m_instance));
    }

    unsafe public vtkVisibilitySort() : base(false)
    {
        bool ownsHandle = false;
        try
        {
            // If New or SetNativePointer throws, ownsHandle stays false and the finally block
            // disposes the base part.
            IntPtr tmp = new System.IntPtr((void*) Module1.vtkVisibilitySort_New());
            SetNativePointer(tmp);
            ownsHandle = true;
        } finally {
            if (!ownsHandle) {
                base.Dispose(true);
            }
        }
    }

    public vtkVisibilitySort([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkVisibilitySort(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

    private void DestroyManaged()
    {
    }

    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
        if (disposing == true) {
            try {
                DestroyManaged();
            } finally {
                // In finally so the base release runs even if DestroyManaged throws.
                base.Dispose(true);
            }
        } else {
            base.Dispose(false);
        }
    }

}
}
