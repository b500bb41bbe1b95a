/*
 * Exposes a native object to managed code and adds nine setters that take no arguments. Each
 * setter forwards this wrapper's m_instance to its own Module1 entry point to pick one plane
 * preset. Creation, down-casting and disposal follow the pattern of the other wrappers: a native
 * pointer is obtained from Module1, stored or wrapped, and released through the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkReflectionFilter : vtkDataObjectAlgorithm
{
  public new string GetClassName()
  {
    vtkReflectionFilter tmp = this;
    IntPtr tempReturn1 = Module1.vtkReflectionFilter_GetClassName_04(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn1);

  }

  public new  vtkReflectionFilter NewInstance()
  {
    vtkReflectionFilter tmp = this;

    vtkReflectionFilter tempReturn = new vtkReflectionFilter(Module1.vtkReflectionFilter_NewInstance_05(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkReflectionFilter SafeDownCast(vtkObject o)
  {

// GetNativePointer is called on o directly, so a null argument throws NullReferenceException
// before any native call. Whatever pointer the native cast yields is wrapped with bConst false.
vtkReflectionFilter tempReturn = new vtkReflectionFilter(Module1.vtkReflectionFilter_SafeDownCast_06(o.GetNativePointer()),false);
    return tempReturn;
  }

  /// <summary>
  /// The plane setters differ only in which Module1 function they reach. None of them passes a
  /// value, so the preset is fixed by the method chosen, e.g. SetPlaneToYMax reaches only
  /// vtkReflectionFilter_SetPlaneToYMax_14.
  /// </summary>
  public  void SetPlaneToX()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToX_07(tmp.m_instance);

  }

  public  void SetPlaneToY()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToY_08(tmp.m_instance);

  }

  public  void SetPlaneToZ()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToZ_09(tmp.m_instance);

  }

  public  void SetPlaneToXMin()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToXMin_10(tmp.m_instance);

  }

  public  void SetPlaneToYMin()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToYMin_11(tmp.m_instance);

  }

  public  void SetPlaneToZMin()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToZMin_12(tmp.m_instance);

  }

  public  void SetPlaneToXMax()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToXMax_13(tmp.m_instance);

  }

  public  void SetPlaneToYMax()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToYMax_14(tmp.m_instance);

  }

  public  void SetPlaneToZMax()
  {
    vtkReflectionFilter tmp = this;
    Module1.vtkReflectionFilter_SetPlaneToZMax_15(tmp.m_instance);

  }

  public vtkReflectionFilter():base(false)
  {
    bool created = false;
    try
    {
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkReflectionFilter_NEW_16());
      SetNativePointer(GCHandleToSelf);
      // created turns true only after both the native NEW call and SetNativePointer succeed. If
      // either throws, the finally block calls base.Dispose(true) and the exception still
      // propagates to the caller.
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

  public vtkReflectionFilter([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  public vtkReflectionFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
  {
  }

  /// <summary>
  /// No fields live in this class, so each branch forwards its disposing flag unchanged to the base
  /// implementation.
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
