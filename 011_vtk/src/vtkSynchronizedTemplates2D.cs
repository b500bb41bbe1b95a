/*
 * Exposes a native 2D contouring filter that outputs poly data. Contour values live in native
 * state. SetNumberOfContours and SetValue fill that list by index, GenerateValues fills it from a
 * count and a range, and GetValue and GetNumberOfContours read it back. Each member first
 * downcasts m_instance through vtkSynchronizedTemplates2D_SafeDownCast_41, throws
 * ApplicationException if that gives zero, then forwards its arguments unchanged.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkSynchronizedTemplates2D : vtkPolyDataAlgorithm
{
    public new string GetClassName()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The native call returns a pointer to text rather than a managed string, so it is copied here
    // with PtrToStringAnsi.
    IntPtr tempIntPtr1 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_GetClassName_39(tempIntPtr0);
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkSynchronizedTemplates2D NewInstance()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_NewInstance_40(tempIntPtr0);
    vtkSynchronizedTemplates2D tempvtkSynchronizedTemplates2D2 = new vtkSynchronizedTemplates2D(tempIntPtr1, false);
    return tempvtkSynchronizedTemplates2D2;
    }

    public static new vtkSynchronizedTemplates2D SafeDownCast(vtkObject o)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr2 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(tempIntPtr0);
    vtkSynchronizedTemplates2D tempvtkSynchronizedTemplates2D4 = new vtkSynchronizedTemplates2D(tempIntPtr2, false);
    return tempvtkSynchronizedTemplates2D4;
    }
    /// <summary>
    /// Both i and value pass through untouched; no managed check ties i to the current
    /// GetNumberOfContours result, so any index bound is enforced only in native code.
    /// </summary>
    public void SetValue(int i, double value)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SetValue_42(tempIntPtr0, i, value);

    }

    /// <summary>
    /// Returns the double exactly as the native call gives it; an out-of-range i is not caught
    /// here.
    /// </summary>
    public double GetValue(int i)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    double tempDouble0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_GetValue_43(tempIntPtr0, i);
    return tempDouble0;
    }

    /// <summary>
    /// Forwards number as an int with no check; negative values reach native code as given.
    /// </summary>
    public void SetNumberOfContours(int number)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SetNumberOfContours_44(tempIntPtr0, number);

    }

    /// <summary>
    /// Reads the count straight from native state on every call; nothing is cached on the managed
    /// side, so it reflects the latest SetNumberOfContours or GenerateValues.
    /// </summary>
    public int GetNumberOfContours()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    int tempint0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_GetNumberOfContours_45(tempIntPtr0);
    return tempint0;
    }

    /// <summary>
    /// All three arguments are forwarded in one native call. rangeStart is not required to be less
    /// than rangeEnd, and numContours is not checked here. A later GetNumberOfContours and GetValue
    /// read back what the native side stored.
    /// </summary>
    public void GenerateValues(int numContours, double rangeStart, double rangeEnd)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_SafeDownCast_41(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_GenerateValues_46(tempIntPtr0, numContours, rangeStart, rangeEnd);

    }
    public vtkSynchronizedTemplates2D():base(false)
    {
    bool created = false;
    try
    {
        // Create_47 must succeed and its pointer must be stored before any contour setter can find
        // a native object to downcast.
        IntPtr tempIntPtr3 = vtkSynchronizedTemplates2D.vtkSynchronizedTemplates2D_Create_47();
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

    public vtkSynchronizedTemplates2D(bool donothing):base(donothing)
    {
    }
    public vtkSynchronizedTemplates2D(IntPtr native, bool bConst):base(native, bConst)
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
