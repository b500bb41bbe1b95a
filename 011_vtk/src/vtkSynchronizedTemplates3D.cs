/*
 * Exposes a native 3D contouring filter that outputs poly data. It has the same contour-value
 * members as the 2D wrapper, plus a read-only execute extent and an unsigned input memory limit.
 * Each member downcasts m_instance through vtkSynchronizedTemplates3D_SafeDownCast_50, throws
 * ApplicationException on zero, then forwards its arguments. vtkSynchronizedTemplatesCutter3D
 * derives from this wrapper, so these members are also used on cutter objects.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public partial class vtkSynchronizedTemplates3D : vtkPolyDataAlgorithm
{
    public new string GetClassName()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The downcast pointer, not m_instance itself, is what GetClassName_48 receives, as in every
    // other member here.
    IntPtr tempIntPtr1 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_GetClassName_48(tempIntPtr0);
    string returnString = Marshal.PtrToStringAnsi(tempIntPtr1);
    return returnString;

    }
    public new vtkSynchronizedTemplates3D NewInstance()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr1 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_NewInstance_49(tempIntPtr0);
    vtkSynchronizedTemplates3D tempvtkSynchronizedTemplates3D2 = new vtkSynchronizedTemplates3D(tempIntPtr1, false);
    return tempvtkSynchronizedTemplates3D2;
    }

    public static new vtkSynchronizedTemplates3D SafeDownCast(vtkObject o)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_vtkObject_SafeDownCast(o.GetNativePointer());
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempIntPtr2 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(tempIntPtr0);
    vtkSynchronizedTemplates3D tempvtkSynchronizedTemplates3D4 = new vtkSynchronizedTemplates3D(tempIntPtr2, false);
    return tempvtkSynchronizedTemplates3D4;
    }
    /// <summary>
    /// Index and value go to SetValue_51 unchanged; no managed comparison with GetNumberOfContours
    /// is made.
    /// </summary>
    public void SetValue(int i, double value)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SetValue_51(tempIntPtr0, i, value);

    }

    public double GetValue(int i)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The double comes back by value, so no pointer or copy step is needed, unlike
    // GetExecuteExtent.
    double tempDouble0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_GetValue_52(tempIntPtr0, i);
    return tempDouble0;
    }

    public void SetNumberOfContours(int number)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The count is forwarded as given, with no managed range check.
    vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SetNumberOfContours_53(tempIntPtr0, number);

    }

    public int GetNumberOfContours()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    int tempint0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_GetNumberOfContours_54(tempIntPtr0);
    return tempint0;
    }

    public void GenerateValues(int numContours, double rangeStart, double rangeEnd)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // numContours, rangeStart and rangeEnd are passed in one call, with no managed validation of
    // their order or sign.
    vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_GenerateValues_55(tempIntPtr0, numContours, rangeStart, rangeEnd);

    }

    public int[] GetExecuteExtent()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The native call returns a pointer to integer storage rather than an array, so exactly six
    // ints are copied out below.
    IntPtr tempIntPtr3 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_GetExecuteExtent_56(tempIntPtr0);
    // The length is fixed at six, so the copy always reads six ints from tempIntPtr3 regardless of
    // what the native side holds.
    int[] result = new int[6];
    // Marshal.Copy fills a managed array, so the caller gets a snapshot: editing it changes
    // nothing natively, and later native changes are not reflected in it.
    Marshal.Copy(tempIntPtr3, result, 0, 6);
    return result;

    }

    /// <summary>
    /// The parameter is uint, so negative limits cannot be passed, and values above int.MaxValue up
    /// to uint.MaxValue can.
    /// </summary>
    public void SetInputMemoryLimit(uint limit)
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SetInputMemoryLimit_57(tempIntPtr0, limit);

    }

    public uint GetInputMemoryLimit()
    {
    IntPtr tempIntPtr0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_SafeDownCast_50(this.m_instance);
    if (tempIntPtr0 == IntPtr.Zero)
    {
        throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // Returns the unsigned value as native code holds it; no conversion to a signed type takes
    // place, so large limits are not misread as negative.
    uint tempuint0 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_GetInputMemoryLimit_58(tempIntPtr0);
    return tempuint0;
    }
    public vtkSynchronizedTemplates3D():base(false)
    {
    bool created = false;
    try
    {
        // If this call or SetNativePointer throws, the finally block below disposes the half-built
        // wrapper before the exception leaves.
        IntPtr tempIntPtr4 = vtkSynchronizedTemplates3D.vtkSynchronizedTemplates3D_Create_59();
        base.SetNativePointer(tempIntPtr4);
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

    public vtkSynchronizedTemplates3D(bool donothing):base(donothing)
    {
    }
    public vtkSynchronizedTemplates3D(IntPtr native, bool bConst):base(native, bConst)
    {
    }

    /// <summary>
    /// No members of this class hold their own resources, so both branches end in the same base
    /// call with the caller's flag.
    /// </summary>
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
