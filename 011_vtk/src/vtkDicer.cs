using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Base of the filters that divide a dataset into pieces.
  /// </summary>
  public class vtkDicer : vtkDataSetAlgorithm
  {
    public vtkDicer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkDicer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
