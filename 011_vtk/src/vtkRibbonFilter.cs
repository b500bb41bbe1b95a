/*
 * Exposes a native object to managed code and adds four setters that pick a GenerateTCoords mode,
 * plus a getter that reads that mode back as text. Each call forwards this wrapper's m_instance to
 * its own Module1 entry point. The setters take no value, so the mode is chosen by which method is
 * called.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe class vtkRibbonFilter : vtkPolyDataAlgorithm
{
  public new string GetClassName()
  {
    vtkRibbonFilter tmp = this;
    IntPtr tempReturn4 = Module1.vtkRibbonFilter_GetClassName_25(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn4);

  }

  public new  vtkRibbonFilter NewInstance()
  {
    vtkRibbonFilter tmp = this;

    vtkRibbonFilter tempReturn = new vtkRibbonFilter(Module1.vtkRibbonFilter_NewInstance_26(tmp.m_instance),false);
    return tempReturn;
  }

  new public static vtkRibbonFilter SafeDownCast(vtkObject o)
  {

vtkRibbonFilter tempReturn = new vtkRibbonFilter(Module1.vtkRibbonFilter_SafeDownCast_27(o.GetNativePointer()),false);
    return tempReturn;
  }

  public  void SetGenerateTCoordsToOff()
  {
    vtkRibbonFilter tmp = this;
    Module1.vtkRibbonFilter_SetGenerateTCoordsToOff_28(tmp.m_instance);

  }

  public  void SetGenerateTCoordsToNormalizedLength()
  {
    vtkRibbonFilter tmp = this;
    Module1.vtkRibbonFilter_SetGenerateTCoordsToNormalizedLength_29(tmp.m_instance);

  }

  public  void SetGenerateTCoordsToUseLength()
  {
    vtkRibbonFilter tmp = this;
    Module1.vtkRibbonFilter_SetGenerateTCoordsToUseLength_30(tmp.m_instance);

  }

  public  void SetGenerateTCoordsToUseScalars()
  {
    vtkRibbonFilter tmp = this;
    Module1.vtkRibbonFilter_SetGenerateTCoordsToUseScalars_31(tmp.m_instance);

  }

  /// <summary>
  /// The native side returns a pointer to an ANSI string. PtrToStringAnsi copies it into a new
  /// managed string, so the returned text does not change with later calls on this object.
  /// </summary>
  public  string GetGenerateTCoordsAsString()
  {
    vtkRibbonFilter tmp = this;
    IntPtr tempReturn6 = Module1.vtkRibbonFilter_GetGenerateTCoordsAsString_32(tmp.m_instance);
    return Marshal.PtrToStringAnsi(tempReturn6);

  }

  public vtkRibbonFilter():base(false)
  {
    bool created = false;
    try
    {
      IntPtr GCHandleToSelf = new IntPtr(Module1.vtkRibbonFilter_NEW_33());
      // SetNativePointer runs before created is set, so a failure while storing the pointer is
      // also covered by the clean-up in the finally block.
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

  public vtkRibbonFilter([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }

  public vtkRibbonFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
  {
  }

  protected override void Dispose ( [MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    // Only disposing true takes the try/finally path. False goes straight to base.Dispose(false),
    // and neither branch touches native state itself.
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
