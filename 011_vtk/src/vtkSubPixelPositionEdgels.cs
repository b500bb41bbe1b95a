/*
 * Exposes a native edgel filter that produces poly data and takes a separate structured-points
 * object through SetGradMaps. Like the other members, the two accessors downcast m_instance with
 * vtkSubPixelPositionEdgels_SafeDownCast_27 and throw ApplicationException on a zero result before
 * calling native code. Setting stores the native pointer of the given managed object. Getting
 * wraps whatever native pointer comes back in a new managed vtkStructuredPoints. The constructors
 * and Dispose follow the same create-or-wrap and release pattern as the sibling filter wrappers.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkSubPixelPositionEdgels : vtkPolyDataAlgorithm
{
    public new string GetClassName()
    {
    IntPtr tempIntPtr0 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_SafeDownCast_27(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_GetClassName_25(tempIntPtr0);
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkSubPixelPositionEdgels NewInstance()
    {
    IntPtr tempIntPtr0 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_SafeDownCast_27(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_NewInstance_26(tempIntPtr0);
    vtkSubPixelPositionEdgels tempvtkSubPixelPositionEdgels2 = new vtkSubPixelPositionEdgels(tempIntPtr1, false);
    return tempvtkSubPixelPositionEdgels2;
    }

    public static new vtkSubPixelPositionEdgels SafeDownCast(vtkObject o)
    {
    IntPtr tempIntPtr0 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr2 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_SafeDownCast_27(tempIntPtr0);
    vtkSubPixelPositionEdgels tempvtkSubPixelPositionEdgels4 = new vtkSubPixelPositionEdgels(tempIntPtr2, false);
    return tempvtkSubPixelPositionEdgels4;
    }
    /// <summary>
    /// gm is checked first: it must be non-null, since GetNativePointer is called on it, and must
    /// downcast to vtkStructuredPoints. Only then is this object downcast. Either failure throws
    /// before SetGradMaps_28 runs, so a rejected argument leaves the native setting unchanged.
    /// </summary>
    public void SetGradMaps(vtkStructuredPoints gm)
    {
    IntPtr tempIntPtr0 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_vtkStructuredPoints_SafeDownCast(gm.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_SafeDownCast_27(this.m_instance);
    if (tempIntPtr1 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // Only the native pointer crosses over; the managed gm wrapper itself is not kept by this
    // method.
    vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_SetGradMaps_28(tempIntPtr1, tempIntPtr0);

    }

    public vtkStructuredPoints GetGradMaps()
    {
    IntPtr tempIntPtr0 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_SafeDownCast_27(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr3 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_GetGradMaps_29(tempIntPtr0);
    // A new managed wrapper is made on every call, so comparing two GetGradMaps results with ==
    // compares distinct objects even when they wrap the same native pointer.
    vtkStructuredPoints tempvtkStructuredPoints0 = new vtkStructuredPoints(tempIntPtr3, false);
    return tempvtkStructuredPoints0;
    }
    public vtkSubPixelPositionEdgels():base(false)
    {
    bool created = false;
    try
    {
        IntPtr tempIntPtr4 = vtkSubPixelPositionEdgels.vtkSubPixelPositionEdgels_Create_30();
        base.SetNativePointer(tempIntPtr4);
        created = true;
    }
    finally
    {
        if (!created)
        {
            // Reached only when creation or SetNativePointer threw, so the exception still
            // propagates after this cleanup call.
            base.Dispose(true);
        }
    }
    }

    /// <summary>
    /// Passes the flag straight to the base constructor; no native object is created by this class
    /// in this form.
    /// </summary>
    public vtkSubPixelPositionEdgels(bool donothing):base(donothing)
    {
    }
    public vtkSubPixelPositionEdgels(IntPtr native, bool bConst):base(native, bConst)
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
