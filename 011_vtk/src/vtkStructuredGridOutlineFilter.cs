/*
 * Exposes a native structured-grid outline filter to managed code. Each instance method first
 * re-derives a typed native pointer from m_instance through
 * vtkStructuredGridOutlineFilter_SafeDownCast_15. If that gives IntPtr.Zero it throws
 * ApplicationException; otherwise it forwards to one native entry point. Instances either create
 * their own native object in the parameterless constructor or wrap a pointer handed back by
 * NewInstance or SafeDownCast.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkStructuredGridOutlineFilter : vtkPolyDataAlgorithm
{
    /// <summary>
    /// Declared with new, so this hides the inherited GetClassName rather than overriding it: a
    /// call through a base-typed reference runs the base version. Marshal.PtrToStringAnsi copies
    /// the native text into a managed string and gives null if the native call returns IntPtr.Zero.
    /// </summary>
    public new string GetClassName()
    {
    IntPtr tempIntPtr0 = vtkStructuredGridOutlineFilter.vtkStructuredGridOutlineFilter_SafeDownCast_15(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkStructuredGridOutlineFilter.vtkStructuredGridOutlineFilter_GetClassName_13(tempIntPtr0);
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkStructuredGridOutlineFilter NewInstance()
    {
    IntPtr tempIntPtr0 = vtkStructuredGridOutlineFilter.vtkStructuredGridOutlineFilter_SafeDownCast_15(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkStructuredGridOutlineFilter.vtkStructuredGridOutlineFilter_NewInstance_14(tempIntPtr0);
    vtkStructuredGridOutlineFilter tempvtkStructuredGridOutlineFilter2 = new vtkStructuredGridOutlineFilter(tempIntPtr1, false);
    return tempvtkStructuredGridOutlineFilter2;
    }

    public static new vtkStructuredGridOutlineFilter SafeDownCast(vtkObject o)
    {
    // GetNativePointer is called on o directly, so a null argument ends in NullReferenceException
    // before any native call is made.
    IntPtr tempIntPtr0 = vtkStructuredGridOutlineFilter.vtkStructuredGridOutlineFilter_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr2 = vtkStructuredGridOutlineFilter.vtkStructuredGridOutlineFilter_SafeDownCast_15(tempIntPtr0);
    vtkStructuredGridOutlineFilter tempvtkStructuredGridOutlineFilter4 = new vtkStructuredGridOutlineFilter(tempIntPtr2, false);
    return tempvtkStructuredGridOutlineFilter4;
    }
    public vtkStructuredGridOutlineFilter():base(false)
    {
    bool created = false;
    try
    {
        IntPtr tempIntPtr3 = vtkStructuredGridOutlineFilter.vtkStructuredGridOutlineFilter_Create_16();
        // If Create_16 or SetNativePointer throws, created stays false and the finally block
        // passes the half-built object to base.Dispose(true) before the exception leaves the
        // constructor.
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

    public vtkStructuredGridOutlineFilter(bool donothing):base(donothing)
    {
    }
    public vtkStructuredGridOutlineFilter(IntPtr native, bool bConst):base(native, bConst)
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
