/*
 * Wraps a native XYZ molecule reader object so managed code can create one, read its class name,
 * produce a fresh instance of the same class, and cast a general object handle to this type. Each
 * method converts a native pointer through a Module1 downcast helper and throws
 * ApplicationException when it comes back as zero, then calls the native function and wraps any
 * pointer it returns.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

public class vtkXYZMolReader : vtkMoleculeReaderBase
{
  public string GetClassName()
  {
    unsafe
    {
      global::vtkXYZMolReader * tempTyped = Module1.vtkXYZMolReaderDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* res = Module1.vtkObjectBase_GetClassName(
        (global::vtkObjectBase *)tempTyped );
      IntPtr pyResStr = new IntPtr( res );
      // The native string is copied into a managed string, and a zero res gives null.
      return Marshal.PtrToStringAnsi( pyResStr );
    }
  }

  public vtkXYZMolReader NewInstance()
  {
    unsafe
    {
      global::vtkXYZMolReader * tempTyped = Module1.vtkXYZMolReaderDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkXYZMolReader * tempRet = Module1.vtkXYZMolReader_NewInstance(
        tempTyped );
      IntPtr pnvtk = new IntPtr((void *)tempRet);
      // The new instance's pointer is wrapped with bConst false and is not checked for zero.
      return new vtkXYZMolReader(pnvtk, false);
    }
  }

  public new static vtkXYZMolReader SafeDownCast(vtkObject o)
  {
    unsafe
    {
      IntPtr inpo=o.GetNativePointer();
      // The first cast stage goes to the general object type and throws on zero. The second stage,
      // to this class, is wrapped without a check.
      global::vtkObject * node= Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) inpo.ToPointer() );
      if ((nint)(node) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkXYZMolReader * tempRet1 = Module1.vtkXYZMolReaderDown(
        (global::vtkObjectBase *)node);
      IntPtr pnvtk = new IntPtr((void *)tempRet1);
      return new vtkXYZMolReader(pnvtk, false);
    }
  }

  public vtkXYZMolReader() : base(false)
  {
    bool success=false;

    try
    {
      unsafe
      {
        global::vtkXYZMolReader * tempRet =
          Module1.vtkXYZMolReader_Create_0();
        IntPtr pnvtk = new IntPtr((void *)tempRet);
        SetNativePointer(pnvtk);
      }

      success = true;
    }
    finally
    {
      // A throw during creation leaves success false, so the base wrapper is disposed before the
      // exception propagates.
      if(!success) base.Dispose(true);
    }
  }

  public vtkXYZMolReader(bool donothing) : base(donothing)
  {
  }

  public vtkXYZMolReader(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

  /// <summary>
  /// Both branches only forward to the base class; there is no extra state here to clean up.
  /// </summary>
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
