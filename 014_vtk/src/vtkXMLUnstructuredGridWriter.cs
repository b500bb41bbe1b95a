/*
 * Wraps a native XML unstructured grid writer object, giving managed code its class name, a new
 * instance of the same class, and a cast from a general object handle. Methods read the stored
 * native pointer, convert it with a Module1 downcast helper, and throw ApplicationException when
 * the result is zero. SafeDownCast here differs from its siblings: a zero from the class-specific
 * cast returns null instead of producing a wrapper.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

public class vtkXMLUnstructuredGridWriter : vtkXMLUnstructuredDataWriter
{
  public string GetClassName()
  {
    unsafe
    {
      global::vtkXMLUnstructuredGridWriter * tempTyped = Module1.vtkXMLUnstructuredGridWriterDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* res = Module1.vtkObjectBase_GetClassName(
        (global::vtkObjectBase *)tempTyped );
      IntPtr pyResStr = new IntPtr( res );
      return Marshal.PtrToStringAnsi( pyResStr );
    }
  }

  public vtkXMLUnstructuredGridWriter NewInstance()
  {
    unsafe
    {
      global::vtkXMLUnstructuredGridWriter * tempTyped = Module1.vtkXMLUnstructuredGridWriterDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkXMLUnstructuredGridWriter * tempRet = Module1.vtkXMLUnstructuredGridWriter_NewInstance(
        tempTyped );
      IntPtr pnvtk = new IntPtr((void *)tempRet);
      // The native result is wrapped with bConst false and is not checked for zero.
      return new vtkXMLUnstructuredGridWriter(pnvtk, false);
    }
  }

  public new static vtkXMLUnstructuredGridWriter SafeDownCast(vtkObject o)
  {
    unsafe
    {
      IntPtr inpo=o.GetNativePointer();
      // A zero from this first, general-object stage still throws rather than returning null.
      global::vtkObject * node= Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) inpo.ToPointer() );
      if ((nint)(node) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkXMLUnstructuredGridWriter * tempRet1 = Module1.vtkXMLUnstructuredGridWriterDown(
        (global::vtkObjectBase *)node);
      // A zero at this stage returns null instead of throwing, so callers must check the result
      // before use.
      if ((nint)(tempRet1) == 0) {
        return null;
      }
      IntPtr pnvtk = new IntPtr((void *)tempRet1);
      return new vtkXMLUnstructuredGridWriter(pnvtk, false);
    }
  }

  public vtkXMLUnstructuredGridWriter() : base(false)
  {
    bool success=false;

    try
    {
      unsafe
      {
        global::vtkXMLUnstructuredGridWriter * tempRet =
          Module1.vtkXMLUnstructuredGridWriter_Create_0();
        IntPtr pnvtk = new IntPtr((void *)tempRet);
        SetNativePointer(pnvtk);
      }

      success = true;
    }
    finally
    {
      // If creating or storing the native pointer throws, the base wrapper is disposed here while
      // the exception continues outward.
      if(!success) base.Dispose(true);
    }
  }

  public vtkXMLUnstructuredGridWriter(bool donothing) : base(donothing)
  {
  }

  public vtkXMLUnstructuredGridWriter(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

  /// <summary>
  /// Disposing and finalizing take the same route, forwarding the flag unchanged to the base class.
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
