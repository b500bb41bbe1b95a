/*
 * Wraps a native vtkUnstructuredGridToUnstructuredGridFilter held in the inherited m_instance
 * pointer. Each member routes m_instance through Module1.ckd, throws ApplicationException when
 * that gives null, and forwards to a single Module1 function. SetInput passes a
 * vtkUnstructuredGrid down to ckf, and GetInput builds a new wrapper from ckg on each call, so the
 * object it returns is never the managed object that was given to SetInput.
 */
namespace vtk {
using System;
using System.Runtime.InteropServices;
public class vtkUnstructuredGridToUnstructuredGridFilter : vtkUnstructuredGridSource {
  /// <summary>
  /// Copies the ANSI name at the pointer from vo into a managed string; a zero pointer gives null.
  /// </summary>
  public unsafe string GetClassName()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridToUnstructuredGridFilter* op = (global::vtkUnstructuredGridToUnstructuredGridFilter*) ptr0.ToPointer();
      global::vtkUnstructuredGridToUnstructuredGridFilter* ptr1 = Module1.ckd((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr2 = Module1.vo((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return Marshal.PtrToStringAnsi(ptr3);
    }
  }
  /// <summary>
  /// Returns a new managed wrapper around the cke result; this object's pointer is not replaced.
  /// </summary>
  public unsafe vtkUnstructuredGridToUnstructuredGridFilter NewInstance()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridToUnstructuredGridFilter* op = (global::vtkUnstructuredGridToUnstructuredGridFilter*) ptr0.ToPointer();
      global::vtkUnstructuredGridToUnstructuredGridFilter* ptr1 = Module1.ckd((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGridToUnstructuredGridFilter* ptr2 = Module1.cke((global::vtkUnstructuredGridToUnstructuredGridFilter*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGridToUnstructuredGridFilter(ptr3, false);
    }
  }
  /// <summary>
  /// The input's pointer goes through blr and is null-checked before m_instance is read; a null
  /// input throws NullReferenceException at GetNativePointer.
  /// </summary>
  public unsafe void SetInput( vtkUnstructuredGrid input)
  {
    IntPtr ptr0p = input.GetNativePointer();
    global::vtkUnstructuredGrid* ptr0 = Module1.blr((global::vtkObjectBase*)ptr0p.ToPointer());
    if (! (IntPtr.Zero != (IntPtr) ptr0))
      throw new ApplicationException("Could not downcast pointer to native class.");
    unsafe {
      IntPtr ptr1p = m_instance;
      global::vtkUnstructuredGridToUnstructuredGridFilter* op = (global::vtkUnstructuredGridToUnstructuredGridFilter*) ptr1p.ToPointer();
      global::vtkUnstructuredGridToUnstructuredGridFilter* ptr1 = Module1.ckd((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Both pointers have passed their null checks by this point, so ckf never receives a null
      // from either cast.
      Module1.ckf((global::vtkUnstructuredGridToUnstructuredGridFilter*)ptr1, (global::vtkUnstructuredGrid*)ptr0);
    }
  }
  /// <summary>
  /// Each call wraps the ckg pointer in a fresh vtkUnstructuredGrid with bConst false.
  /// </summary>
  public unsafe vtkUnstructuredGrid GetInput()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridToUnstructuredGridFilter* op = (global::vtkUnstructuredGridToUnstructuredGridFilter*) ptr0.ToPointer();
      global::vtkUnstructuredGridToUnstructuredGridFilter* ptr1 = Module1.ckd((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGrid* ptr2 = Module1.ckg((global::vtkUnstructuredGridToUnstructuredGridFilter*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGrid(ptr3, false);
    }
  }

  /// <summary>
  /// Allocates with wc, the same function the poly-data filter's constructor calls; bOwnsMemory
  /// makes the finally dispose the base only when wc or SetNativePointer has thrown.
  /// </summary>
  public unsafe vtkUnstructuredGridToUnstructuredGridFilter() : base(false) {
    bool bOwnsMemory = false;
    try {
      IntPtr ptr0 = new IntPtr( (void*) Module1.wc());
      base.SetNativePointer(ptr0);
      bOwnsMemory = true;
    } finally {
      if (! bOwnsMemory) 
	base.Dispose (true);
    }
  }

  /// <summary>
  /// Forwards the flag to the base constructor and makes no native allocation.
  /// </summary>
  public vtkUnstructuredGridToUnstructuredGridFilter(bool donothing) : base(donothing) {}
  /// <summary>
  /// Adopts an existing native pointer; NewInstance builds its result through this overload.
  /// </summary>
  public vtkUnstructuredGridToUnstructuredGridFilter(IntPtr native, bool bConst) : base(native, bConst) {}

  private void CallBackSetFunction()
  {
  }
  /// <summary>
  /// The finally runs after the early return, so disposing true still reaches base.Dispose(true);
  /// otherwise base.Dispose(false) runs once.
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
