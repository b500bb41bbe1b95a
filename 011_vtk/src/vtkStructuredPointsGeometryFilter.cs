/*
 * Exposes a native geometry filter, typed as a subclass of vtkImageDataGeometryFilter, to managed
 * code. Its members follow one pattern: downcast m_instance with
 * vtkStructuredPointsGeometryFilter_SafeDownCast_19, throw ApplicationException on a zero result,
 * then call the matching native entry point. No members beyond identity, construction and disposal
 * are added here; anything else comes from the base wrapper.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkStructuredPointsGeometryFilter : vtkImageDataGeometryFilter
{
    public new string GetClassName()
    {
    // The typed pointer is derived again on every call instead of being stored, so each method
    // costs one native downcast before its real call.
    IntPtr tempIntPtr0 = vtkStructuredPointsGeometryFilter.vtkStructuredPointsGeometryFilter_SafeDownCast_19(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkStructuredPointsGeometryFilter.vtkStructuredPointsGeometryFilter_GetClassName_17(tempIntPtr0);
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkStructuredPointsGeometryFilter NewInstance()
    {
    IntPtr tempIntPtr0 = vtkStructuredPointsGeometryFilter.vtkStructuredPointsGeometryFilter_SafeDownCast_19(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkStructuredPointsGeometryFilter.vtkStructuredPointsGeometryFilter_NewInstance_18(tempIntPtr0);
    // Each call builds a fresh managed wrapper around the pointer from NewInstance_18, so two
    // calls never hand back the same C# object.
    vtkStructuredPointsGeometryFilter tempvtkStructuredPointsGeometryFilter2 = new vtkStructuredPointsGeometryFilter(tempIntPtr1, false);
    return tempvtkStructuredPointsGeometryFilter2;
    }

    public static new vtkStructuredPointsGeometryFilter SafeDownCast(vtkObject o)
    {
    IntPtr tempIntPtr0 = vtkStructuredPointsGeometryFilter.vtkStructuredPointsGeometryFilter_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The pointer from the generic vtkObject step is cast a second time with SafeDownCast_19, and
    // that second result is the one the returned wrapper holds.
    IntPtr tempIntPtr2 = vtkStructuredPointsGeometryFilter.vtkStructuredPointsGeometryFilter_SafeDownCast_19(tempIntPtr0);
    vtkStructuredPointsGeometryFilter tempvtkStructuredPointsGeometryFilter4 = new vtkStructuredPointsGeometryFilter(tempIntPtr2, false);
    return tempvtkStructuredPointsGeometryFilter4;
    }
    public vtkStructuredPointsGeometryFilter():base(false)
    {
    bool created = false;
    try
    {
        IntPtr tempIntPtr3 = vtkStructuredPointsGeometryFilter.vtkStructuredPointsGeometryFilter_Create_20();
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

    public vtkStructuredPointsGeometryFilter(bool donothing):base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer instead of creating one; NewInstance and SafeDownCast build
    /// their results through this form, always with false as bConst.
    /// </summary>
    public vtkStructuredPointsGeometryFilter(IntPtr native, bool bConst):base(native, bConst)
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
