/*
 * Adds no members of its own: both constructors pass straight to vtkLocator, one with the
 * donothing flag, the other with a native pointer and its const flag.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Base of the cell locators.
  /// </summary>
  public class vtkAbstractCellLocator : vtkLocator
  {
    public vtkAbstractCellLocator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkAbstractCellLocator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
