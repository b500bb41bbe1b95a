/*
 * Wraps a native vtkVoxel held in the inherited m_instance pointer; each method passes m_instance
 * through Module1.clx, throws ApplicationException on a null result, and forwards to one Module1
 * function, wrapping returned pointers with bConst false.
 */
namespace vtk {
using System;
using System.Runtime.InteropServices;
public class vtkVoxel : vtkCell3D {
  /// <summary>
  /// Returns a managed copy of the ANSI name at the pointer from vo, or null if that pointer is
  /// zero.
  /// </summary>
  public unsafe string GetClassName()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkVoxel* op = (global::vtkVoxel*) ptr0.ToPointer();
      global::vtkVoxel* ptr1 = Module1.clx((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr2 = Module1.vo((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return Marshal.PtrToStringAnsi(ptr3);
    }
  }
  /// <summary>
  /// Wraps the cly result in a new managed vtkVoxel; clz is not called.
  /// </summary>
  public unsafe vtkVoxel NewInstance()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkVoxel* op = (global::vtkVoxel*) ptr0.ToPointer();
      global::vtkVoxel* ptr1 = Module1.clx((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkVoxel* ptr2 = Module1.cly((global::vtkVoxel*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkVoxel(ptr3, false);
    }
  }
  /// <summary>
  /// Static: a null o throws NullReferenceException, a null from wj throws ApplicationException,
  /// and the clx result is then wrapped as returned.
  /// </summary>
  public static unsafe vtkVoxel SafeDownCast(vtkObject o)
  {
    unsafe {
      IntPtr ptr0 = o.GetNativePointer();
      global::vtkObject* op = (global::vtkObject*) ptr0.ToPointer();
      global::vtkObject* ptr1 = Module1.wj((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkVoxel* ptr2 = Module1.clx((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkVoxel(ptr3, false);
    }
  }

  /// <summary>
  /// clz allocates the native object; if it or SetNativePointer throws, bOwnsMemory stays false and
  /// the finally disposes the base.
  /// </summary>
  public unsafe vtkVoxel() : base(false) {
    bool bOwnsMemory = false;
    try {
      IntPtr ptr0 = new IntPtr( (void*) Module1.clz());
      base.SetNativePointer(ptr0);
      bOwnsMemory = true;
    } finally {
      if (! bOwnsMemory) 
	base.Dispose (true);
    }
  }

  public vtkVoxel(bool donothing) : base(donothing) {}
  public vtkVoxel(IntPtr native, bool bConst) : base(native, bConst) {}

  private void CallBackSetFunction()
  {
  }
  /// <summary>
  /// The finally runs after the early return, so each disposing value produces exactly one
  /// base.Dispose call with that value.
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
