/*
 * Wraps the native contour filter, which extracts isosurfaces or isolines at a list of scalar
 * values and outputs them as polygonal data. The value list can be filled entry by entry through
 * SetValue, sized by SetNumberOfContours, or replaced in one call by GenerateValues. A point
 * locator, set explicitly or created by default, is used by the native filter to merge coincident
 * output points.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkContourFilter : vtkPolyDataAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr cThisPtr = vtkContourFilter_GetClassName_31(m_instance);
      return Marshal.PtrToStringAnsi(cThisPtr);
    }

    public new vtkContourFilter NewInstance()
    {
      IntPtr cThisPtr = vtkContourFilter_NewInstance_31(m_instance);
      return new vtkContourFilter(cThisPtr, false);
    }

    public new static vtkContourFilter SafeDownCast(vtkObject o)
    {
      IntPtr cThisPtr = vtkContourFilter_SafeDownCast_32(o.GetNativePointer());
      return new vtkContourFilter(cThisPtr, false);
    }

    /// <summary>
    /// i is a zero-based index into the native value list; writing past the current count extends
    /// the list.
    /// </summary>
    public void SetValue(int i, double value)
    {
      vtkContourFilter_SetValue_33(m_instance,
        i,
        value);
    }

    public double GetValue(int i)
    {
      return vtkContourFilter_GetValue_34(m_instance,
        i);
    }

    public void SetNumberOfContours(int number)
    {
      vtkContourFilter_SetNumberOfContours_35(m_instance,
        number);
    }

    public int GetNumberOfContours()
    {
      return vtkContourFilter_GetNumberOfContours_36(m_instance);
    }

    /// <summary>
    /// Fills the list with numContours evenly spaced values that include both ends: 5, 0.0 and 1.0
    /// give 0, 0.25, 0.5, 0.75 and 1.
    /// </summary>
    public void GenerateValues(int numContours,
      double rangeStart,
      double rangeEnd)
    {
      vtkContourFilter_GenerateValues_37(m_instance,
        numContours,
        rangeStart,
        rangeEnd);
    }

    public void SetLocator(vtkPointLocator locator)
    {
      // The as cast leaves locator unchanged, so a null locator reaches GetNativePointer and
      // throws NullReferenceException.
      vtkPointLocator vtklocator_tempvtkobject = locator as vtkPointLocator;
      IntPtr vtklocatorPtr = vtklocator_tempvtkobject.GetNativePointer();
      vtkContourFilter_SetLocator_38(m_instance,
        vtklocatorPtr);
    }

    public void CreateDefaultLocator()
    {
      vtkContourFilter_CreateDefaultLocator_39(m_instance);
    }

    /// <summary>
    /// Selects which component of a multi-component scalar array the native filter contours.
    /// </summary>
    public void SetArrayComponent(int arg0)
    {
      vtkContourFilter_SetArrayComponent_40(m_instance,
        arg0);
    }

    public int GetArrayComponent()
    {
      return vtkContourFilter_GetArrayComponent_41(m_instance);
    }

    public vtkContourFilter() : base(false)
    {
      bool created = false;
      try
      {
        IntPtr pNative = vtkContourFilter_New();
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

    public vtkContourFilter(bool donothing) : base(donothing)
    {
    }

    public vtkContourFilter(IntPtr native, bool bConst) : base(native, bConst)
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
