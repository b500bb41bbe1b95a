/*
 * Wraps a native data set for managed code in the same way as vtkDataObject: each method sends
 * m_instance to a native entry point, copies strings into managed strings, wraps object pointers
 * in new wrappers, and copies fixed-size double arrays out of native memory into fresh managed
 * arrays.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkDataSet : vtkDataObject {
    public new string GetClassName() {
      IntPtr cppResult =
        vtkDataSet_GetClassName_75(m_instance);

      return Marshal.PtrToStringAnsi(cppResult);
    }

    public new vtkDataSet NewInstance() {
      IntPtr cppResult =
        vtkDataSet_NewInstance_76(m_instance);

      return new vtkDataSet(cppResult, false);
    }

    /// <summary>
    /// The coordinates are passed as given and the native int result is returned unchanged.
    /// </summary>
    public int FindPoint(double x,
                         double y,
                         double z) {
      int cppResult =
        vtkDataSet_FindPoint_77(m_instance,
                                x, 
                                y, 
                                z);

      return cppResult;
    }

    /// <summary>
    /// Each call returns a new wrapper around the native cell data pointer, likewise for
    /// GetPointData below.
    /// </summary>
    public vtkCellData GetCellData() {
      IntPtr cppResult =
        vtkDataSet_GetCellData_78(m_instance);

      return new vtkCellData(cppResult, false);
    }

    public vtkPointData GetPointData() {
      IntPtr cppResult =
        vtkDataSet_GetPointData_79(m_instance);

      return new vtkPointData(cppResult, false);
    }

    /// <summary>
    /// Copies exactly six doubles from the native pointer into a new array, so the native memory
    /// must hold at least six values; callers get a copy, and writing to it does not change native
    /// data.
    /// </summary>
    public double[] GetBounds() {
      uint i;
      double[] ret;
      unsafe {
        IntPtr tmp =
          vtkDataSet_GetBounds_80(m_instance);
        ret = new double[6];
        for(i = 0;
            i < 6;
            ++i) {
          ret[i] = ((double*)tmp)[i];
        }
      }
      return ret;
    }

    /// <summary>
    /// Same copy scheme as GetBounds, reading three doubles.
    /// </summary>
    public double[] GetCenter() {
      uint i;
      double[] ret;
      unsafe {
        IntPtr tmp =
          vtkDataSet_GetCenter_81(m_instance);
        ret = new double[3];
        for(i = 0;
            i < 3;
            ++i) {
          ret[i] = ((double*)tmp)[i];
        }
      }
      return ret;
    }

    public double GetLength() {
      double cppResult =
        vtkDataSet_GetLength_82(m_instance);

      return cppResult;
    }

    /// <summary>
    /// Same copy scheme, reading two doubles into a new array.
    /// </summary>
    public double[] GetScalarRange() {
      uint i;
      double[] ret;
      unsafe {
        IntPtr tmp =
          vtkDataSet_GetScalarRange_83(m_instance);
        ret = new double[2];
        for(i = 0;
            i < 2;
            ++i) {
          ret[i] = ((double*)tmp)[i];
        }
      }
      return ret;
    }

    public int CheckAttributes() {
      int cppResult =
        vtkDataSet_CheckAttributes_84(m_instance);

      return cppResult;
    }

    /// <summary>
    /// Same construction guard as vtkDataObject: base.Dispose(true) runs only when native creation
    /// or SetNativePointer throws.
    /// </summary>
    public vtkDataSet() : base(false) {
      bool constructed = false;
      try {
        IntPtr cppResult =
          vtkDataSet_() ;
        SetNativePointer(cppResult);
        constructed = true;
      }
      finally {
        if(!constructed) {
          base.Dispose(true);
        }
      }
    }

    public vtkDataSet(bool donothing) : base(donothing) {}
    public vtkDataSet(IntPtr native, bool bConst) : base(native, bConst) {}
    private new void DisposeManaged() {}

    /// <summary>
    /// Same disposal order as vtkDataObject: the empty DisposeManaged first, then base cleanup in a
    /// finally.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if(disposing) {
        try {
          DisposeManaged();
        }
        finally {
          base.Dispose(true);
        }
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
