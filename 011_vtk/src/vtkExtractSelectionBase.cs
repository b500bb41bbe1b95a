using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Base of the filters that extract a selection.
  /// </summary>
  public class vtkExtractSelectionBase : vtkDataObjectAlgorithm
  {
    public vtkExtractSelectionBase([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkExtractSelectionBase(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
