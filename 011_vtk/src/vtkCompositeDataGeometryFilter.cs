/*
 * Wraps the native filter that merges the geometry of a composite dataset into one polygonal
 * output, exposing only type queries, construction and disposal to managed code. Each method
 * passes m_instance, or another wrapper's native pointer, to a native entry point and wraps any
 * returned pointer in a new managed object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkCompositeDataGeometryFilter : vtkPolyDataAlgorithm
  {
    public new string GetClassName()
    {
      // PtrToStringAnsi copies the native ANSI name into a new managed string; a zero pointer
      // yields null.
      IntPtr cThisPtr = vtkCompositeDataGeometryFilter_GetClassName_02(m_instance);
      return Marshal.PtrToStringAnsi(cThisPtr);
    }

    public new vtkCompositeDataGeometryFilter NewInstance()
    {
      IntPtr cThisPtr = vtkCompositeDataGeometryFilter_NewInstance_02(m_instance);
      return new vtkCompositeDataGeometryFilter(cThisPtr, false);
    }

    public new static vtkCompositeDataGeometryFilter SafeDownCast(vtkObject o)
    {
      IntPtr cThisPtr = vtkCompositeDataGeometryFilter_SafeDownCast_03(o.GetNativePointer());
      return new vtkCompositeDataGeometryFilter(cThisPtr, false);
    }

    public vtkCompositeDataGeometryFilter() : base(false)
    {
      // If the native New call or SetNativePointer throws, created stays false and the finally
      // block disposes the half-built base before the exception propagates.
      bool created = false;
      try
      {
        IntPtr pNative = vtkCompositeDataGeometryFilter_New();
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

    public vtkCompositeDataGeometryFilter(bool donothing) : base(donothing)
    {
    }

    public vtkCompositeDataGeometryFilter(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void DeleteThis()
    {
    }

    protected override void Dispose(bool disposing)
    {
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
