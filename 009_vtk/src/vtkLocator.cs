using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Base of the point and cell locators.
  /// </summary>
  public class vtkLocator : vtkObject
  {
    public vtkLocator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkLocator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
