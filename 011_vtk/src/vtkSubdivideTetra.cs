/*
 * Exposes a native tetrahedron-subdivision filter, typed as an unstructured-grid algorithm, to
 * managed code. Each member downcasts m_instance with vtkSubdivideTetra_SafeDownCast_23 and throws
 * ApplicationException when that gives zero, then calls its own native entry point. Construction
 * either creates a native object or wraps an existing pointer. Disposal defers entirely to the
 * base class.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkSubdivideTetra : vtkUnstructuredGridAlgorithm
{
    public new string GetClassName()
    {
    IntPtr tempIntPtr0 = vtkSubdivideTetra.vtkSubdivideTetra_SafeDownCast_23(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSubdivideTetra.vtkSubdivideTetra_GetClassName_21(tempIntPtr0);
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkSubdivideTetra NewInstance()
    {
    IntPtr tempIntPtr0 = vtkSubdivideTetra.vtkSubdivideTetra_SafeDownCast_23(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSubdivideTetra.vtkSubdivideTetra_NewInstance_22(tempIntPtr0);
    vtkSubdivideTetra tempvtkSubdivideTetra2 = new vtkSubdivideTetra(tempIntPtr1, false);
    return tempvtkSubdivideTetra2;
    }

    public static new vtkSubdivideTetra SafeDownCast(vtkObject o)
    {
    // The argument is first cast as a generic vtkObject and then to this class, and the result is
    // wrapped in a new managed object rather than returning o itself.
    IntPtr tempIntPtr0 = vtkSubdivideTetra.vtkSubdivideTetra_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr2 = vtkSubdivideTetra.vtkSubdivideTetra_SafeDownCast_23(tempIntPtr0);
    vtkSubdivideTetra tempvtkSubdivideTetra4 = new vtkSubdivideTetra(tempIntPtr2, false);
    return tempvtkSubdivideTetra4;
    }
    public vtkSubdivideTetra():base(false)
    {
    bool created = false;
    try
    {
        IntPtr tempIntPtr3 = vtkSubdivideTetra.vtkSubdivideTetra_Create_24();
        base.SetNativePointer(tempIntPtr3);
        created = true;
    }
    finally
    {
        if (!created)
        {
            // created is set only after SetNativePointer returns, so this branch also covers a
            // failure inside SetNativePointer, not just inside Create_24.
            base.Dispose(true);
        }
    }
    }

    public vtkSubdivideTetra(bool donothing):base(donothing)
    {
    }
    public vtkSubdivideTetra(IntPtr native, bool bConst):base(native, bConst)
    {
    }

    protected override void Dispose(bool disposing)
    {
    // Both branches end in base.Dispose with the caller's flag; this wrapper adds no cleanup of
    // its own.
    if (disposing)
    {
        try
        {
        } finally {
        base.Dispose(disposing);
        }
    }
    else
    {
        base.Dispose(disposing);
    }
    }    
}
} //namespace vtk
