/*
 * Wraps a native data compressor. GetClassName and NewInstance downcast the held pointer with
 * Module1.vtkDataCompressor_SafeDownCast and throw ApplicationException on a null result before
 * calling into Module1. The parameterless constructor creates the native object, and Dispose only
 * forwards to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public class vtkDataCompressor : vtkObject
{
  public string GetClassName()
  {
    unsafe
    {
      global::vtkDataCompressor* me = Module1.vtkDataCompressor_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDataCompressor*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* pointer2 = Module1.GetClassName((global::vtkObjectBase *)me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      return Marshal.PtrToStringAnsi(pointer);
    }
  }
  public new vtkDataCompressor NewInstance()
  {
    unsafe
    {
      global::vtkDataCompressor* me = Module1.vtkDataCompressor_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDataCompressor*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The pointer returned by Module1.new_instance is wrapped in a new managed compressor with
      // bConst false, separate from this wrapper.
      global::vtkDataCompressor* pointer2 = Module1.new_instance(me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      vtkDataCompressor ret = (vtkDataCompressor)(new vtkDataCompressor(pointer, false));
      return ret;
    }
  }

  #pragma warning disable 1591

  public
  vtkDataCompressor()
    : base(false)
  {
    // If native creation or SetNativePointer throws, the flag stays false and the finally block
    // disposes the base part before the exception propagates.
    bool created_instance = false;
    try {
      unsafe
      {
        IntPtr native = new IntPtr((void*) Module1.new_vtkDataCompressor());
        SetNativePointer(native);
      }
      created_instance = true;
    } finally { if (!created_instance) base.Dispose(true); }
  }

  public
  vtkDataCompressor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
    public vtkDataCompressor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
  #pragma warning restore 1591

  #region Methods

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
      if ( disposing )
      {
          try
          {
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
  #endregion

}
}
