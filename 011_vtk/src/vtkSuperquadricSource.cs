/*
 * Exposes a native superquadric surface generator that outputs poly data. Four setters configure
 * it: two integer resolutions and two double roundness values, one pair each for theta and phi.
 * Every member re-derives the typed pointer from m_instance through
 * vtkSuperquadricSource_SafeDownCast_33 and throws ApplicationException on a zero result before
 * forwarding. No getters are wrapped, so these settings can be written from managed code but not
 * read back through this class.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkSuperquadricSource : vtkPolyDataAlgorithm
{
    public new string GetClassName()
    {
    IntPtr tempIntPtr0 = vtkSuperquadricSource.vtkSuperquadricSource_SafeDownCast_33(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSuperquadricSource.vtkSuperquadricSource_GetClassName_31(tempIntPtr0);
    // PtrToStringAnsi copies the characters up to the first null byte, so the returned string does
    // not depend on the native buffer after this line.
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkSuperquadricSource NewInstance()
    {
    IntPtr tempIntPtr0 = vtkSuperquadricSource.vtkSuperquadricSource_SafeDownCast_33(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSuperquadricSource.vtkSuperquadricSource_NewInstance_32(tempIntPtr0);
    vtkSuperquadricSource tempvtkSuperquadricSource2 = new vtkSuperquadricSource(tempIntPtr1, false);
    return tempvtkSuperquadricSource2;
    }

    public static new vtkSuperquadricSource SafeDownCast(vtkObject o)
    {
    IntPtr tempIntPtr0 = vtkSuperquadricSource.vtkSuperquadricSource_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr2 = vtkSuperquadricSource.vtkSuperquadricSource_SafeDownCast_33(tempIntPtr0);
    vtkSuperquadricSource tempvtkSuperquadricSource4 = new vtkSuperquadricSource(tempIntPtr2, false);
    return tempvtkSuperquadricSource4;
    }
    /// <summary>
    /// The int is forwarded unchanged: no managed range check is made, so zero or negative
    /// resolutions reach native code as given.
    /// </summary>
    public void SetThetaResolution(int i)
    {
    IntPtr tempIntPtr0 = vtkSuperquadricSource.vtkSuperquadricSource_SafeDownCast_33(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSuperquadricSource.vtkSuperquadricSource_SetThetaResolution_34(tempIntPtr0, i);

    }

    /// <summary>
    /// Same forwarding as SetThetaResolution but for the phi direction; the two resolutions are
    /// independent calls and may be set in either order.
    /// </summary>
    public void SetPhiResolution(int i)
    {
    IntPtr tempIntPtr0 = vtkSuperquadricSource.vtkSuperquadricSource_SafeDownCast_33(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSuperquadricSource.vtkSuperquadricSource_SetPhiResolution_35(tempIntPtr0, i);

    }

    /// <summary>
    /// The double goes straight to SetPhiRoundness_36; NaN, infinities and negatives are not
    /// filtered on the managed side.
    /// </summary>
    public void SetPhiRoundness(double e)
    {
    IntPtr tempIntPtr0 = vtkSuperquadricSource.vtkSuperquadricSource_SafeDownCast_33(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSuperquadricSource.vtkSuperquadricSource_SetPhiRoundness_36(tempIntPtr0, e);

    }

    /// <summary>
    /// Mirrors SetPhiRoundness for the theta direction, with the same unchecked pass-through of e.
    /// </summary>
    public void SetThetaRoundness(double e)
    {
    IntPtr tempIntPtr0 = vtkSuperquadricSource.vtkSuperquadricSource_SafeDownCast_33(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSuperquadricSource.vtkSuperquadricSource_SetThetaRoundness_37(tempIntPtr0, e);

    }

    public vtkSuperquadricSource():base(false)
    {
    bool created = false;
    try
    {
        // Create_38 runs before any setter can be used; until SetNativePointer stores its result,
        // every other member would be working from an unset m_instance.
        IntPtr tempIntPtr3 = vtkSuperquadricSource.vtkSuperquadricSource_Create_38();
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

    public vtkSuperquadricSource(bool donothing):base(donothing)
    {
    }
    public vtkSuperquadricSource(IntPtr native, bool bConst):base(native, bConst)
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
