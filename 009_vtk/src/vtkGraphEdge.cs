using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// An edge that the graph's edge iterators hand out.
  /// </summary>
  public class vtkGraphEdge : vtkObject
  {
    public vtkGraphEdge([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkGraphEdge(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
