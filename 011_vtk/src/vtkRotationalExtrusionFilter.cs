/*
 * Exposes a native object to managed code with the shared wrapper members only. Each member sends
 * this instance's m_instance pointer through Module1 and wraps or converts what comes back.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkRotationalExtrusionFilter : vtkPolyDataAlgorithm
{
  public new string GetClassName()
  {
    vtkRotationalExtrusionFilter tmp = this;
    IntPtr tempReturn7 = Module1.vtkRotationalExtrusionFilter_GetClassName_34(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn7);

  }

  public new  vtkRotationalExtrusionFilter NewInstance()
  {
    vtkRotationalExtrusionFilter tmp = this;

    vtkRotationalExtrusionFilter tempReturn = new vtkRotationalExtrusionFilter(Module1.vtkRotationalExtrusionFilter_NewInstance_35(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkRotationalExtrusionFilter SafeDownCast(vtkObject o)
  {

// GetNativePointer is called on o itself, so a null argument throws NullReferenceException. The
// pointer returned by the native cast is wrapped as is, with bConst false.
vtkRotationalExtrusionFilter tempReturn = new vtkRotationalExtrusionFilter(Module1.vtkRotationalExtrusionFilter_SafeDownCast_36(o.GetNativePointer()),false);
    return tempReturn;
  }

  public vtkRotationalExtrusionFilter():base(false)
  {
    bool created = false;
    try
    {
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkRotationalExtrusionFilter_NEW_37());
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

  public vtkRotationalExtrusionFilter([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  /// <summary>
  /// native is handed to the base as is, and bConst is passed through. NewInstance and SafeDownCast
  /// use this constructor, always with bConst false.
  /// </summary>
  public vtkRotationalExtrusionFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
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
