/*
 * Exposes a native object to managed code under an unstructured-grid algorithm base class. It adds
 * three setters that take no arguments, each selecting one axis through a separate Module1 entry
 * point. The remaining members create, clone, down-cast and dispose the native object in the same
 * way as the other wrappers.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkRotationFilter : vtkUnstructuredGridAlgorithm
{
  public new string GetClassName()
  {
    vtkRotationFilter tmp = this;
    IntPtr tempReturn8 = Module1.vtkRotationFilter_GetClassName_38(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn8);

  }

  public new  vtkRotationFilter NewInstance()
  {
    vtkRotationFilter tmp = this;

    // Only m_instance goes to the native call, so the returned wrapper shares no managed state
    // with this one and is built with bConst false.
    vtkRotationFilter tempReturn = new vtkRotationFilter(Module1.vtkRotationFilter_NewInstance_39(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkRotationFilter SafeDownCast(vtkObject o)
  {

vtkRotationFilter tempReturn = new vtkRotationFilter(Module1.vtkRotationFilter_SafeDownCast_40(o.GetNativePointer()),false);
    return tempReturn;
  }

  /// <summary>
  /// SetAxisToX, SetAxisToY and SetAxisToZ carry no value of their own. The axis is fixed by which
  /// entry point is called, e.g. SetAxisToY reaches only vtkRotationFilter_SetAxisToY_42.
  /// </summary>
  public  void SetAxisToX()
  {
    vtkRotationFilter tmp = this;
    Module1.vtkRotationFilter_SetAxisToX_41(tmp.m_instance);

  }

  public  void SetAxisToY()
  {
    vtkRotationFilter tmp = this;
    Module1.vtkRotationFilter_SetAxisToY_42(tmp.m_instance);

  }

  public  void SetAxisToZ()
  {
    vtkRotationFilter tmp = this;
    Module1.vtkRotationFilter_SetAxisToZ_43(tmp.m_instance);

  }

  public vtkRotationFilter():base(false)
  {
    bool created = false;
    try
    {
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkRotationFilter_NEW_44());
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

  public vtkRotationFilter([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  public vtkRotationFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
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
