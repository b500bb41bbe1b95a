using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// The stencil that the stencil sources produce and the blend and reslice filters apply.
  /// </summary>
  public class vtkImageStencilData : vtkDataObject
  {
    public vtkImageStencilData([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkImageStencilData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
