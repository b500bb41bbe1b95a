/*
 * Wraps a native zlib data compressor object, giving managed code a way to create one, read its
 * class name, make a new instance of the same class, and cast a general object handle to this
 * type. Methods turn a native pointer into a typed one via a Module1 downcast helper, throw
 * ApplicationException on a zero result, and call the matching native function.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

public class vtkZLibDataCompressor : vtkDataCompressor
{
  public string GetClassName()
  {
    unsafe
    {
      global::vtkZLibDataCompressor * tempTyped = Module1.vtkZLibDataCompressorDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* res = Module1.vtkObjectBase_GetClassName(
        (global::vtkObjectBase *)tempTyped );
      IntPtr pyResStr = new IntPtr( res );
      // The returned characters are copied into a new managed string, and a zero pointer yields
      // null.
      return Marshal.PtrToStringAnsi( pyResStr );
    }
  }

  public vtkZLibDataCompressor NewInstance()
  {
    unsafe
    {
      global::vtkZLibDataCompressor * tempTyped = Module1.vtkZLibDataCompressorDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkZLibDataCompressor * tempRet = Module1.vtkZLibDataCompressor_NewInstance(
        tempTyped );
      IntPtr pnvtk = new IntPtr((void *)tempRet);
      // The result is wrapped with bConst false, with no zero check on the pointer returned by the
      // native call.
      return new vtkZLibDataCompressor(pnvtk, false);
    }
  }

  public new static vtkZLibDataCompressor SafeDownCast(vtkObject o)
  {
    unsafe
    {
      IntPtr inpo=o.GetNativePointer();
      // A zero from this general-object cast throws. The class-specific cast that follows is
      // wrapped without any check.
      global::vtkObject * node= Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) inpo.ToPointer() );
      if ((nint)(node) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkZLibDataCompressor * tempRet1 = Module1.vtkZLibDataCompressorDown(
        (global::vtkObjectBase *)node);
      IntPtr pnvtk = new IntPtr((void *)tempRet1);
      return new vtkZLibDataCompressor(pnvtk, false);
    }
  }

  public vtkZLibDataCompressor() : base(false)
  {
    bool success=false;

    try
    {
      unsafe
      {
        global::vtkZLibDataCompressor * tempRet =
          Module1.vtkZLibDataCompressor_Create_0();
        IntPtr pnvtk = new IntPtr((void *)tempRet);
        SetNativePointer(pnvtk);
      }

      success = true;
    }
    finally
    {
      // When creation or pointer storage throws, success is still false, and the base wrapper is
      // disposed before the exception leaves the constructor.
      if(!success) base.Dispose(true);
    }
  }

  public vtkZLibDataCompressor(bool donothing) : base(donothing)
  {
  }

  /// <summary>
  /// This constructor wraps a native pointer that already exists, so no new native object is
  /// created here.
  /// </summary>
  public vtkZLibDataCompressor(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

  protected override void Dispose(bool b)
  {
    if (b)
    {
      try {  }
      finally { base.Dispose(true); }
    }
    else
    {
      base.Dispose(false);
    }
  }
}

}
