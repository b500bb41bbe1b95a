/*
 * Exposes a native object to managed code with only the shared wrapper members: class name lookup,
 * instance cloning, down-casting, construction and disposal. Each routes this wrapper's m_instance
 * pointer through Module1.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkRegularPolygonSource : vtkPolyDataAlgorithm
{
  public new string GetClassName()
  {
    vtkRegularPolygonSource tmp = this;
    IntPtr tempReturn2 = Module1.vtkRegularPolygonSource_GetClassName_17(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn2);

  }

  public new  vtkRegularPolygonSource NewInstance()
  {
    vtkRegularPolygonSource tmp = this;

    // Only m_instance is passed, so the new wrapper shares no managed state with this one; it is
    // built around the returned pointer with bConst false.
    vtkRegularPolygonSource tempReturn = new vtkRegularPolygonSource(Module1.vtkRegularPolygonSource_NewInstance_18(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkRegularPolygonSource SafeDownCast(vtkObject o)
  {

vtkRegularPolygonSource tempReturn = new vtkRegularPolygonSource(Module1.vtkRegularPolygonSource_SafeDownCast_19(o.GetNativePointer()),false);
    return tempReturn;
  }

  public vtkRegularPolygonSource():base(false)
  {
    bool created = false;
    try
    {
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkRegularPolygonSource_NEW_20());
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

  /// <summary>
  /// donothing is passed to the base unchanged; unlike the parameterless constructor, this one
  /// makes no Module1 NEW call.
  /// </summary>
  public vtkRegularPolygonSource([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  public vtkRegularPolygonSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
  {
  }

  /// <summary>
  /// The class holds no fields of its own, so both branches only hand the same disposing flag on to
  /// the base.
  /// </summary>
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
