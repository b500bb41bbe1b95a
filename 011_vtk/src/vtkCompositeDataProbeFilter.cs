/*
 * Wraps the native probe filter variant that accepts composite datasets, adding nothing beyond
 * vtkProbeFilter except its own type queries, construction and disposal. Source and input handling
 * are inherited from vtkProbeFilter.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkCompositeDataProbeFilter : vtkProbeFilter
  {
    public new string GetClassName()
    {
      IntPtr cThisPtr = vtkCompositeDataProbeFilter_GetClassName_04(m_instance);
      return Marshal.PtrToStringAnsi(cThisPtr);
    }

    public new vtkCompositeDataProbeFilter NewInstance()
    {
      IntPtr cThisPtr = vtkCompositeDataProbeFilter_NewInstance_04(m_instance);
      return new vtkCompositeDataProbeFilter(cThisPtr, false);
    }

    public new static vtkCompositeDataProbeFilter SafeDownCast(vtkObject o)
    {
      // GetNativePointer is called on o directly, so a null argument throws NullReferenceException
      // before any native call is made.
      IntPtr cThisPtr = vtkCompositeDataProbeFilter_SafeDownCast_05(o.GetNativePointer());
      return new vtkCompositeDataProbeFilter(cThisPtr, false);
    }

    public vtkCompositeDataProbeFilter() : base(false)
    {
      bool created = false;
      try
      {
        IntPtr pNative = vtkCompositeDataProbeFilter_New();
        SetNativePointer(pNative);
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

    public vtkCompositeDataProbeFilter(bool donothing) : base(donothing)
    {
    }

    public vtkCompositeDataProbeFilter(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void DeleteThis()
    {
    }

    protected override void Dispose(bool disposing)
    {
      // disposing is true on an explicit Dispose; the finally makes base.Dispose(true) run even if
      // the try body throws, while the finalizer path passes false straight through.
      if (disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(false);
      }
    }
  }
}
