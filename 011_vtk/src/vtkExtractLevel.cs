using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Base of the filters that extract levels of hierarchical data.
  /// </summary>
  public class vtkExtractLevel : vtkHierarchicalBoxDataSetAlgorithm
  {
    public vtkExtractLevel([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkExtractLevel(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
