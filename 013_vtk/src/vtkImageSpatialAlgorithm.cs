using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Base of the image filters that work on a neighbourhood of each pixel.
  /// </summary>
  public class vtkImageSpatialAlgorithm : vtkThreadedImageAlgorithm
  {
    public vtkImageSpatialAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkImageSpatialAlgorithm(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
