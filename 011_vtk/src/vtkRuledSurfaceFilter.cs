/*
 * Exposes a native object to managed code. It adds two setters that take no arguments and choose a
 * RuledMode, plus a getter that reads the mode back as an ANSI string. Each forwards this
 * wrapper's m_instance to its own Module1 entry point. Construction, cloning, down-casting and
 * disposal follow the shared wrapper pattern.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkRuledSurfaceFilter : vtkPolyDataAlgorithm
{
  public new string GetClassName()
  {
    vtkRuledSurfaceFilter tmp = this;
    IntPtr tempReturn9 = Module1.vtkRuledSurfaceFilter_GetClassName_45(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn9);

  }

  public new  vtkRuledSurfaceFilter NewInstance()
  {
    vtkRuledSurfaceFilter tmp = this;

    vtkRuledSurfaceFilter tempReturn = new vtkRuledSurfaceFilter(Module1.vtkRuledSurfaceFilter_NewInstance_46(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkRuledSurfaceFilter SafeDownCast(vtkObject o)
  {

vtkRuledSurfaceFilter tempReturn = new vtkRuledSurfaceFilter(Module1.vtkRuledSurfaceFilter_SafeDownCast_47(o.GetNativePointer()),false);
    return tempReturn;
  }

  public  void SetRuledModeToResample()
  {
    vtkRuledSurfaceFilter tmp = this;
    Module1.vtkRuledSurfaceFilter_SetRuledModeToResample_48(tmp.m_instance);

  }

  public  void SetRuledModeToPointWalk()
  {
    vtkRuledSurfaceFilter tmp = this;
    Module1.vtkRuledSurfaceFilter_SetRuledModeToPointWalk_49(tmp.m_instance);

  }

  public  string GetRuledModeAsString()
  {
    vtkRuledSurfaceFilter tmp = this;
    // The returned pointer is copied into a new managed string by PtrToStringAnsi; a zero pointer
    // would give null instead of text.
    IntPtr tempReturn11 = Module1.vtkRuledSurfaceFilter_GetRuledModeAsString_50(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn11);

  }

  public vtkRuledSurfaceFilter():base(false)
  {
    bool created = false;
    try
    {
      // new IntPtr wraps the raw value from the NEW entry point so that SetNativePointer can store
      // it. If either step throws, created stays false and the finally block disposes the base.
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkRuledSurfaceFilter_NEW_51());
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

  public vtkRuledSurfaceFilter([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  public vtkRuledSurfaceFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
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
      // With disposing false the call goes straight to base.Dispose(false), so the base alone
      // decides what is freed on that path.
      base.Dispose(false);

    }

  }

}
}
