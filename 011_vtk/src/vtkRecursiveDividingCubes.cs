/*
 * Exposes a native object to managed code. Every method passes this wrapper's m_instance pointer
 * to a matching Module1 entry point and turns the result into a managed string or a new wrapper.
 * The parameterless constructor creates the native object and registers it with SetNativePointer,
 * while the other two constructors leave creation or adoption to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkRecursiveDividingCubes : vtkPolyDataAlgorithm
{
  public new string GetClassName()
  {
    vtkRecursiveDividingCubes tmp = this;
    // The entry point returns a pointer to a null-terminated ANSI string, and PtrToStringAnsi
    // copies it into a new managed string; a zero pointer would give null.
    IntPtr tempReturn0 = Module1.vtkRecursiveDividingCubes_GetClassName_00(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn0);

  }

  public new  vtkRecursiveDividingCubes NewInstance()
  {
    vtkRecursiveDividingCubes tmp = this;

    vtkRecursiveDividingCubes tempReturn = new vtkRecursiveDividingCubes(Module1.vtkRecursiveDividingCubes_NewInstance_01(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkRecursiveDividingCubes SafeDownCast(vtkObject o)
  {

vtkRecursiveDividingCubes tempReturn = new vtkRecursiveDividingCubes(Module1.vtkRecursiveDividingCubes_SafeDownCast_02(o.GetNativePointer()),false);
    return tempReturn;
  }

  public vtkRecursiveDividingCubes():base(false)
  {
    bool created = false;
    try
    {
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkRecursiveDividingCubes_NEW_03());
      SetNativePointer(GCHandleToSelf);
      created = true;
    }
    finally
    {
      {
        if( !created)
        {

          base.Dispose(true);

        }

      }

    }

  }

  public vtkRecursiveDividingCubes([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  public vtkRecursiveDividingCubes(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
  {
  }

  protected override void Dispose ( [MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    if(disposing)
    {
      try
      {
        {
        }
      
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
