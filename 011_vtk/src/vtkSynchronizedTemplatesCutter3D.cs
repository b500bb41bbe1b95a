/*
 * Exposes a native cutter variant of the 3D synchronized-templates filter. It derives from
 * vtkSynchronizedTemplates3D, so the contour, extent and memory-limit members come from that
 * wrapper unchanged. Those inherited members downcast with the base class's SafeDownCast_50, not
 * this class's SafeDownCast_62. Here only GetClassName, NewInstance and SafeDownCast are
 * redeclared so they return this type, along with construction and disposal.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkSynchronizedTemplatesCutter3D : vtkSynchronizedTemplates3D
{
    /// <summary>
    /// Hidden with new rather than overridden: through a vtkSynchronizedTemplates3D-typed reference
    /// the base GetClassName runs instead, which uses the base class's own native entry points.
    /// </summary>
    public new string GetClassName()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplatesCutter3D.vtkSynchronizedTemplatesCutter3D_SafeDownCast_62(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSynchronizedTemplatesCutter3D.vtkSynchronizedTemplatesCutter3D_GetClassName_60(tempIntPtr0);
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkSynchronizedTemplatesCutter3D NewInstance()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplatesCutter3D.vtkSynchronizedTemplatesCutter3D_SafeDownCast_62(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSynchronizedTemplatesCutter3D.vtkSynchronizedTemplatesCutter3D_NewInstance_61(tempIntPtr0);
    vtkSynchronizedTemplatesCutter3D tempvtkSynchronizedTemplatesCutter3D2 = new vtkSynchronizedTemplatesCutter3D(tempIntPtr1, false);
    return tempvtkSynchronizedTemplatesCutter3D2;
    }

    public static new vtkSynchronizedTemplatesCutter3D SafeDownCast(vtkObject o)
    {
    // Goes through the generic vtkObject cast first, so an object of an unrelated native type
    // gives zero and throws here rather than producing a wrapper.
    IntPtr tempIntPtr0 = vtkSynchronizedTemplatesCutter3D.vtkSynchronizedTemplatesCutter3D_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr2 = vtkSynchronizedTemplatesCutter3D.vtkSynchronizedTemplatesCutter3D_SafeDownCast_62(tempIntPtr0);
    vtkSynchronizedTemplatesCutter3D tempvtkSynchronizedTemplatesCutter3D4 = new vtkSynchronizedTemplatesCutter3D(tempIntPtr2, false);
    return tempvtkSynchronizedTemplatesCutter3D4;
    }
    public vtkSynchronizedTemplatesCutter3D():base(false)
    {
    bool created = false;
    try
    {
        // Create_63 makes a cutter object, not a plain vtkSynchronizedTemplates3D. The base
        // constructor was called with false, so the base class does not create one of its own
        // here.
        IntPtr tempIntPtr3 = vtkSynchronizedTemplatesCutter3D.vtkSynchronizedTemplatesCutter3D_Create_63();
        base.SetNativePointer(tempIntPtr3);
        created = true;
    }
    finally
    {
        if (!created)
        {
            base.Dispose(true);
        }
    }
    }

    public vtkSynchronizedTemplatesCutter3D(bool donothing):base(donothing)
    {
    }
    /// <summary>
    /// Used by NewInstance and SafeDownCast to wrap a pointer that already exists, always passing
    /// false as bConst.
    /// </summary>
    public vtkSynchronizedTemplatesCutter3D(IntPtr native, bool bConst):base(native, bConst)
    {
    }

    protected override void Dispose(bool disposing)
    {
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
