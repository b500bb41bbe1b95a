/*
 * Exposes a native object to managed code with only the shared wrapper members, each forwarding
 * this instance's m_instance pointer to a Module1 entry point.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkReverseSense : vtkPolyDataAlgorithm
{
  public new string GetClassName()
  {
    vtkReverseSense tmp = this;
    IntPtr tempReturn3 = Module1.vtkReverseSense_GetClassName_21(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn3);

  }

  public new  vtkReverseSense NewInstance()
  {
    vtkReverseSense tmp = this;

    vtkReverseSense tempReturn = new vtkReverseSense(Module1.vtkReverseSense_NewInstance_22(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkReverseSense SafeDownCast(vtkObject o)
  {

// o is dereferenced through GetNativePointer before the native call, so passing null throws
// NullReferenceException. Any pointer the cast returns is wrapped with bConst false.
vtkReverseSense tempReturn = new vtkReverseSense(Module1.vtkReverseSense_SafeDownCast_23(o.GetNativePointer()),false);
    return tempReturn;
  }

  public vtkReverseSense():base(false)
  {
    bool created = false;
    try
    {
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkReverseSense_NEW_24());
      SetNativePointer(GCHandleToSelf);
      created = true;
    }
    finally
    {
      {
        // This branch is reached only when the native NEW call or SetNativePointer threw. The base
        // is disposed before the exception leaves the constructor.
        if( !created)
        {

          base.Dispose(true);

        }

      }

    }

  }

  public vtkReverseSense([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  public vtkReverseSense(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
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
