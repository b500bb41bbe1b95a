/*
 * Wraps a native vtkUnstructuredGridToPolyDataFilter held in the inherited m_instance pointer.
 * Each method runs m_instance through Module1.cka, throws ApplicationException on a null result,
 * then forwards to one Module1 function and wraps any pointer it returns with bConst false.
 */
namespace vtk {
using System;
using System.Runtime.InteropServices;
public class vtkUnstructuredGridToPolyDataFilter : vtkPolyDataSource {
  /// <summary>
  /// The name is a managed copy of the ANSI string at the pointer vo returns, read up to its first
  /// zero byte.
  /// </summary>
  public unsafe string GetClassName()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridToPolyDataFilter* op = (global::vtkUnstructuredGridToPolyDataFilter*) ptr0.ToPointer();
      global::vtkUnstructuredGridToPolyDataFilter* ptr1 = Module1.cka((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr2 = Module1.vo((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return Marshal.PtrToStringAnsi(ptr3);
    }
  }
  /// <summary>
  /// Wraps the ckb result in a separate managed object through the pointer-adopting constructor,
  /// without calling wc.
  /// </summary>
  public unsafe vtkUnstructuredGridToPolyDataFilter NewInstance()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridToPolyDataFilter* op = (global::vtkUnstructuredGridToPolyDataFilter*) ptr0.ToPointer();
      global::vtkUnstructuredGridToPolyDataFilter* ptr1 = Module1.cka((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGridToPolyDataFilter* ptr2 = Module1.ckb((global::vtkUnstructuredGridToPolyDataFilter*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGridToPolyDataFilter(ptr3, false);
    }
  }
  /// <summary>
  /// Takes no port argument; the pointer from ckc becomes a new vtkUnstructuredGrid wrapper on
  /// every call.
  /// </summary>
  public unsafe vtkUnstructuredGrid GetInput()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridToPolyDataFilter* op = (global::vtkUnstructuredGridToPolyDataFilter*) ptr0.ToPointer();
      global::vtkUnstructuredGridToPolyDataFilter* ptr1 = Module1.cka((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGrid* ptr2 = Module1.ckc((global::vtkUnstructuredGridToPolyDataFilter*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGrid(ptr3, false);
    }
  }

  /// <summary>
  /// Allocation comes from wc; if wc or SetNativePointer throws, bOwnsMemory is still false and the
  /// finally block disposes the base before the exception propagates.
  /// </summary>
  public unsafe vtkUnstructuredGridToPolyDataFilter() : base(false) {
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

  public vtkUnstructuredGridToPolyDataFilter(bool donothing) : base(donothing) {}
  public vtkUnstructuredGridToPolyDataFilter(IntPtr native, bool bConst) : base(native, bConst) {}

  private void CallBackSetFunction()
  {
  }
  /// <summary>
  /// The return inside try still lets the finally run, so disposing true ends in base.Dispose(true)
  /// and false in base.Dispose(false), one base call either way.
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
