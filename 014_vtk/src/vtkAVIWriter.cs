/*
 * Wraps a native AVI writer object so managed code can create one, read its class name, make a
 * fresh instance of the same class, and cast a general object handle to this type. Each method
 * turns the stored native pointer, or the argument's, into a typed pointer through a Module1
 * downcast helper. It throws ApplicationException when that pointer comes back as zero, then calls
 * the native function and wraps any returned pointer in a new managed object.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

public class vtkAVIWriter : vtkGenericMovieWriter
{
  public string GetClassName()
  {
    unsafe
    {
      global::vtkAVIWriter * tempTyped = Module1.vtkAVIWriterDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The typed pointer is passed back as a base pointer to the shared class-name getter, and
      // the zero check above has already run.
      sbyte* res = Module1.vtkObjectBase_GetClassName(
        (global::vtkObjectBase *)tempTyped );
      IntPtr pyResStr = new IntPtr( res );
      return Marshal.PtrToStringAnsi( pyResStr );
    }
  }

  public vtkAVIWriter NewInstance()
  {
    unsafe
    {
      global::vtkAVIWriter * tempTyped = Module1.vtkAVIWriterDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAVIWriter * tempRet = Module1.vtkAVIWriter_NewInstance(
        tempTyped );
      IntPtr pnvtk = new IntPtr((void *)tempRet);
      // The returned pointer is wrapped with bConst false and is not checked for zero first.
      return new vtkAVIWriter(pnvtk, false);
    }
  }

  public new static vtkAVIWriter SafeDownCast(vtkObject o)
  {
    unsafe
    {
      IntPtr inpo=o.GetNativePointer();
      // Casting happens in two stages. The first stage goes to the general object type, where zero
      // throws. The second goes to this class, and its result is wrapped without a further check.
      global::vtkObject * node= Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) inpo.ToPointer() );
      if ((nint)(node) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAVIWriter * tempRet1 = Module1.vtkAVIWriterDown(
        (global::vtkObjectBase *)node);
      IntPtr pnvtk = new IntPtr((void *)tempRet1);
      return new vtkAVIWriter(pnvtk, false);
    }
  }

  public vtkAVIWriter() : base(false)
  {
    bool success=false;

    try
    {
      unsafe
      {
        global::vtkAVIWriter * tempRet =
          Module1.vtkAVIWriter_Create_0();
        IntPtr pnvtk = new IntPtr((void *)tempRet);
        SetNativePointer(pnvtk);
      }

      success = true;
    }
    finally
    {
      // If creating the native object or storing its pointer throws, success is still false, so
      // the half-built wrapper is disposed before the exception leaves the constructor.
      if(!success) base.Dispose(true);
    }
  }

  public vtkAVIWriter(bool donothing) : base(donothing)
  {
  }

  public vtkAVIWriter(IntPtr native, bool bConst) : base(native, bConst)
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
