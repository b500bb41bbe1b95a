/*
 * Wraps the native connectivity filter, which groups input cells into connected regions and
 * outputs those chosen by the current extraction mode as an unstructured grid. Callers pick a mode
 * with one of the SetExtractionModeTo methods, fill the seed list for the seeded modes or the
 * specified-region list for the specified mode, then run the pipeline and read
 * GetNumberOfExtractedRegions. The mode and both lists live in the native object, so they persist
 * across executions until changed or reinitialized.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkConnectivityFilter : vtkUnstructuredGridAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr cThisPtr = vtkConnectivityFilter_GetClassName_15(m_instance);
      return Marshal.PtrToStringAnsi(cThisPtr);
    }

    public new vtkConnectivityFilter NewInstance()
    {
      IntPtr cThisPtr = vtkConnectivityFilter_NewInstance_15(m_instance);
      return new vtkConnectivityFilter(cThisPtr, false);
    }

    public new static vtkConnectivityFilter SafeDownCast(vtkObject o)
    {
      IntPtr cThisPtr = vtkConnectivityFilter_SafeDownCast_16(o.GetNativePointer());
      return new vtkConnectivityFilter(cThisPtr, false);
    }

    public void SetExtractionModeToPointSeededRegions()
    {
      vtkConnectivityFilter_SetExtractionModeToPointSeededRegions_17(m_instance);
    }

    public void SetExtractionModeToCellSeededRegions()
    {
      vtkConnectivityFilter_SetExtractionModeToCellSeededRegions_18(m_instance);
    }

    public void SetExtractionModeToLargestRegion()
    {
      vtkConnectivityFilter_SetExtractionModeToLargestRegion_19(m_instance);
    }

    public void SetExtractionModeToSpecifiedRegions()
    {
      vtkConnectivityFilter_SetExtractionModeToSpecifiedRegions_20(m_instance);
    }

    public void SetExtractionModeToClosestPointRegion()
    {
      vtkConnectivityFilter_SetExtractionModeToClosestPointRegion_21(m_instance);
    }

    public void SetExtractionModeToAllRegions()
    {
      vtkConnectivityFilter_SetExtractionModeToAllRegions_22(m_instance);
    }

    public string GetExtractionModeAsString()
    {
      // Returns a new managed copy of the native mode name, reflecting whichever
      // SetExtractionModeTo call was made last.
      IntPtr cThisPtr = vtkConnectivityFilter_GetExtractionModeAsString_23(m_instance);
      return Marshal.PtrToStringAnsi(cThisPtr);
    }

    public void InitializeSeedList()
    {
      // Clears the native seed list; call this before adding a fresh set of ids, since AddSeed
      // appends to whatever is already there.
      vtkConnectivityFilter_InitializeSeedList_24(m_instance);
    }

    /// <summary>
    /// Seed ids are read as point ids in point-seeded mode and as cell ids in cell-seeded mode; the
    /// same int is passed either way.
    /// </summary>
    public void AddSeed(int id)
    {
      vtkConnectivityFilter_AddSeed_25(m_instance,
        id);
    }

    public void DeleteSeed(int id)
    {
      vtkConnectivityFilter_DeleteSeed_26(m_instance,
        id);
    }

    public void InitializeSpecifiedRegionList()
    {
      vtkConnectivityFilter_InitializeSpecifiedRegionList_27(m_instance);
    }

    /// <summary>
    /// Region ids refer to regions as numbered by the native filter during execution, and are used
    /// only while the specified-regions mode is active.
    /// </summary>
    public void AddSpecifiedRegion(int id)
    {
      vtkConnectivityFilter_AddSpecifiedRegion_28(m_instance,
        id);
    }

    public void DeleteSpecifiedRegion(int id)
    {
      vtkConnectivityFilter_DeleteSpecifiedRegion_29(m_instance,
        id);
    }

    public int GetNumberOfExtractedRegions()
    {
      return vtkConnectivityFilter_GetNumberOfExtractedRegions_30(m_instance);
    }

    public vtkConnectivityFilter() : base(false)
    {
      bool created = false;
      try
      {
        IntPtr pNative = vtkConnectivityFilter_New();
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

    public vtkConnectivityFilter(bool donothing) : base(donothing)
    {
    }

    public vtkConnectivityFilter(IntPtr native, bool bConst) : base(native, bConst)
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
