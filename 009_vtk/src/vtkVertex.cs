/*
 * Wraps a native vtkVertex held in the inherited m_instance pointer; each method passes m_instance
 * through Module1.ckh, throws ApplicationException on null, and forwards to one Module1 function,
 * wrapping returned pointers with bConst false.
 */
namespace vtk {
using System;
using System.Runtime.InteropServices;
public class vtkVertex : vtkCell {
  /// <summary>
  /// Returns a managed copy of the ANSI name at the pointer vo gives, or null if that pointer is
  /// zero.
  /// </summary>
  public unsafe string GetClassName()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkVertex* op = (global::vtkVertex*) ptr0.ToPointer();
      global::vtkVertex* ptr1 = Module1.ckh((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr2 = Module1.vo((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return Marshal.PtrToStringAnsi(ptr3);
    }
  }
  /// <summary>
  /// Wraps the cki result in a new managed vtkVertex without calling ckj.
  /// </summary>
  public unsafe vtkVertex NewInstance()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkVertex* op = (global::vtkVertex*) ptr0.ToPointer();
      global::vtkVertex* ptr1 = Module1.ckh((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkVertex* ptr2 = Module1.cki((global::vtkVertex*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkVertex(ptr3, false);
    }
  }
  /// <summary>
  /// Static: a null o throws NullReferenceException, a null from wj throws ApplicationException,
  /// and the ckh result is then wrapped as returned.
  /// </summary>
  public static unsafe vtkVertex SafeDownCast(vtkObject o)
  {
    unsafe {
      IntPtr ptr0 = o.GetNativePointer();
      global::vtkObject* op = (global::vtkObject*) ptr0.ToPointer();
      global::vtkObject* ptr1 = Module1.wj((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkVertex* ptr2 = Module1.ckh((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkVertex(ptr3, false);
    }
  }

  /// <summary>
  /// ckj allocates the native object; if it or SetNativePointer throws, bOwnsMemory stays false and
  /// the finally disposes the base.
  /// </summary>
  public unsafe vtkVertex() : base(false) {
    bool bOwnsMemory = false;
    try {
      IntPtr ptr0 = new IntPtr( (void*) Module1.ckj());
      base.SetNativePointer(ptr0);
      bOwnsMemory = true;
    } finally {
      if (! bOwnsMemory) 
	base.Dispose (true);
    }
  }

  public vtkVertex(bool donothing) : base(donothing) {}
  public vtkVertex(IntPtr native, bool bConst) : base(native, bConst) {}

  private void CallBackSetFunction()
  {
  }
  /// <summary>
  /// The finally runs despite the return, so each disposing value leads to exactly one base.Dispose
  /// call with that value.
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
