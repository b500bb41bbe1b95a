/*
 * Wraps a native vtkWedge held in the inherited m_instance pointer; each method passes m_instance
 * through Module1.cmc, throws ApplicationException on a null result, and forwards to one Module1
 * function, wrapping returned pointers with bConst false.
 */
namespace vtk {
using System;
using System.Runtime.InteropServices;
public class vtkWedge : vtkCell3D {
  /// <summary>
  /// Copies the ANSI name at the pointer from vo into a managed string, stopping at the first zero
  /// byte.
  /// </summary>
  public unsafe string GetClassName()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkWedge* op = (global::vtkWedge*) ptr0.ToPointer();
      global::vtkWedge* ptr1 = Module1.cmc((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr2 = Module1.vo((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return Marshal.PtrToStringAnsi(ptr3);
    }
  }
  /// <summary>
  /// Wraps the cmd result in a separate managed vtkWedge without calling cme.
  /// </summary>
  public unsafe vtkWedge NewInstance()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkWedge* op = (global::vtkWedge*) ptr0.ToPointer();
      global::vtkWedge* ptr1 = Module1.cmc((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkWedge* ptr2 = Module1.cmd((global::vtkWedge*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkWedge(ptr3, false);
    }
  }
  /// <summary>
  /// Static: a null o throws NullReferenceException, a null from wj throws ApplicationException,
  /// and the cmc result is then wrapped as returned.
  /// </summary>
  public static unsafe vtkWedge SafeDownCast(vtkObject o)
  {
    unsafe {
      IntPtr ptr0 = o.GetNativePointer();
      global::vtkObject* op = (global::vtkObject*) ptr0.ToPointer();
      global::vtkObject* ptr1 = Module1.wj((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkWedge* ptr2 = Module1.cmc((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkWedge(ptr3, false);
    }
  }

  /// <summary>
  /// cme allocates the native object; bOwnsMemory becomes true only after SetNativePointer returns,
  /// so a throw from either call makes the finally dispose the base.
  /// </summary>
  public unsafe vtkWedge() : base(false) {
    bool bOwnsMemory = false;
    try {
      IntPtr ptr0 = new IntPtr( (void*) Module1.cme());
      base.SetNativePointer(ptr0);
      bOwnsMemory = true;
    } finally {
      if (! bOwnsMemory) 
	base.Dispose (true);
    }
  }

  public vtkWedge(bool donothing) : base(donothing) {}
  public vtkWedge(IntPtr native, bool bConst) : base(native, bConst) {}

  private void CallBackSetFunction()
  {
  }
  /// <summary>
  /// The return inside try still lets the finally run, so disposing true ends in base.Dispose(true)
  /// and false in base.Dispose(false).
  /// </summary>
  protected override void Dispose( bool disposing )
  {
    if (disposing) 
    {
      try {
	return;
      } finally {
	base.Dispose( true );
      }
    }
    base.Dispose( false );
  }

};
}
