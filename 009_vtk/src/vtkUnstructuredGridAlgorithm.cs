/*
 * Wraps a native vtkUnstructuredGridAlgorithm, reached through the inherited m_instance pointer,
 * in a managed class whose methods each forward one call to a Module1 function. Every instance
 * method first passes m_instance through Module1.civ, throws ApplicationException when that gives
 * null, and hands the civ result on. Methods that take a vtkDataObject null-check the pointer xu
 * returns for the argument before they read m_instance, so a rejected input stops the call early.
 * Native pointers that come back are wrapped in new managed objects with bConst false, and the
 * constructors and Dispose tie the native lifetime to the base class.
 */
namespace vtk {
using System;
using System.Runtime.InteropServices;
public class vtkUnstructuredGridAlgorithm : vtkAlgorithm {
  /// <summary>
  /// Returns a managed copy of the name: Marshal.PtrToStringAnsi reads ANSI bytes at the sbyte
  /// pointer from vo up to the first zero byte, and gives null if that pointer is zero.
  /// </summary>
  public unsafe string GetClassName()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr0.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      // Later calls receive the civ result, not the raw m_instance; a null from civ ends the call
      // here.
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr2 = Module1.vo((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return Marshal.PtrToStringAnsi(ptr3);
    }
  }
  /// <summary>
  /// Wraps the ciw result in a separate managed object through the pointer-adopting constructor, so
  /// ciy is not called and this object is left as it was.
  /// </summary>
  public unsafe vtkUnstructuredGridAlgorithm NewInstance()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr0.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGridAlgorithm* ptr2 = Module1.ciw((global::vtkUnstructuredGridAlgorithm*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGridAlgorithm(ptr3, false);
    }
  }
  /// <summary>
  /// Static, so it starts from the native pointer of any vtkObject; a null o throws
  /// NullReferenceException at GetNativePointer. A null from wj throws ApplicationException, and
  /// the civ result is then wrapped as returned.
  /// </summary>
  public static unsafe vtkUnstructuredGridAlgorithm SafeDownCast(vtkObject o)
  {
    unsafe {
      IntPtr ptr0 = o.GetNativePointer();
      global::vtkObject* op = (global::vtkObject*) ptr0.ToPointer();
      global::vtkObject* ptr1 = Module1.wj((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGridAlgorithm* ptr2 = Module1.civ((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGridAlgorithm(ptr3, false);
    }
  }
  /// <summary>
  /// Port-indexed overload: arg0 reaches ciz unchanged, while the overload below calls ciz with no
  /// index. Each call builds a new vtkUnstructuredGrid wrapper, so two calls give two distinct
  /// managed objects.
  /// </summary>
  public unsafe vtkUnstructuredGrid GetOutput( int arg0)
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr0.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGrid* ptr2 = Module1.ciz((global::vtkUnstructuredGridAlgorithm*)ptr1, (int) arg0);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGrid(ptr3, false);
    }
  }
  public unsafe vtkUnstructuredGrid GetOutput()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr0.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGrid* ptr2 = Module1.ciz((global::vtkUnstructuredGridAlgorithm*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGrid(ptr3, false);
    }
  }
  /// <summary>
  /// Returns the input as the general vtkDataObject wrapper via cix; GetUnstructuredGridInput calls
  /// cja instead and wraps its result as vtkUnstructuredGrid.
  /// </summary>
  public unsafe vtkDataObject GetInput()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr0.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDataObject* ptr2 = Module1.cix((global::vtkUnstructuredGridAlgorithm*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkDataObject(ptr3, false);
    }
  }
  public unsafe vtkDataObject GetInput( int port)
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr0.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDataObject* ptr2 = Module1.cix((global::vtkUnstructuredGridAlgorithm*)ptr1, (int) port);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkDataObject(ptr3, false);
    }
  }
  public unsafe vtkUnstructuredGrid GetUnstructuredGridInput( int port)
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr0.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGrid* ptr2 = Module1.cja((global::vtkUnstructuredGridAlgorithm*)ptr1, (int) port);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkUnstructuredGrid(ptr3, false);
    }
  }
  /// <summary>
  /// The argument's pointer is checked before m_instance is read, so a bad input throws without
  /// touching this object; arg0 is the index passed to cjb with the data object.
  /// </summary>
  public unsafe void SetInput( int arg0, vtkDataObject arg1)
  {
    IntPtr ptr0p = arg1.GetNativePointer();
    global::vtkDataObject* ptr0 = Module1.xu((global::vtkObjectBase*)ptr0p.ToPointer());
    if (! (IntPtr.Zero != (IntPtr) ptr0))
      throw new ApplicationException("Could not downcast pointer to native class.");
    unsafe {
      IntPtr ptr1p = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr1p.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.cjb((global::vtkUnstructuredGridAlgorithm*)ptr1, (int) arg0, (global::vtkDataObject*)ptr0);
    }
  }
  /// <summary>
  /// Same order of checks as the indexed overload, but cjb receives only the data object.
  /// </summary>
  public unsafe void SetInput( vtkDataObject arg0)
  {
    IntPtr ptr0p = arg0.GetNativePointer();
    global::vtkDataObject* ptr0 = Module1.xu((global::vtkObjectBase*)ptr0p.ToPointer());
    if (! (IntPtr.Zero != (IntPtr) ptr0))
      throw new ApplicationException("Could not downcast pointer to native class.");
    unsafe {
      IntPtr ptr1p = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr1p.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.cjb((global::vtkUnstructuredGridAlgorithm*)ptr1, (global::vtkDataObject*)ptr0);
    }
  }
  /// <summary>
  /// Follows SetInput step for step; the only difference is that the pair goes to cjc instead of
  /// cjb.
  /// </summary>
  public unsafe void AddInput( int arg0, vtkDataObject arg1)
  {
    IntPtr ptr0p = arg1.GetNativePointer();
    global::vtkDataObject* ptr0 = Module1.xu((global::vtkObjectBase*)ptr0p.ToPointer());
    if (! (IntPtr.Zero != (IntPtr) ptr0))
      throw new ApplicationException("Could not downcast pointer to native class.");
    unsafe {
      IntPtr ptr1p = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr1p.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.cjc((global::vtkUnstructuredGridAlgorithm*)ptr1, (int) arg0, (global::vtkDataObject*)ptr0);
    }
  }
  public unsafe void AddInput( vtkDataObject arg0)
  {
    IntPtr ptr0p = arg0.GetNativePointer();
    global::vtkDataObject* ptr0 = Module1.xu((global::vtkObjectBase*)ptr0p.ToPointer());
    if (! (IntPtr.Zero != (IntPtr) ptr0))
      throw new ApplicationException("Could not downcast pointer to native class.");
    unsafe {
      IntPtr ptr1p = m_instance;
      global::vtkUnstructuredGridAlgorithm* op = (global::vtkUnstructuredGridAlgorithm*) ptr1p.ToPointer();
      global::vtkUnstructuredGridAlgorithm* ptr1 = Module1.civ((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.cjc((global::vtkUnstructuredGridAlgorithm*)ptr1, (global::vtkDataObject*)ptr0);
    }
  }

  /// <summary>
  /// Runs base(false) first, then allocates the native object with ciy and stores it through
  /// SetNativePointer.
  /// </summary>
  public unsafe vtkUnstructuredGridAlgorithm() : base(false) {
    bool bOwnsMemory = false;
    // bOwnsMemory becomes true only after SetNativePointer returns; if ciy or SetNativePointer
    // throws, the finally block sees false and runs base.Dispose(true) before the exception leaves
    // the constructor.
    try {
      IntPtr ptr0 = new IntPtr( (void*) Module1.ciy());
      base.SetNativePointer(ptr0);
      bOwnsMemory = true;
    } finally {
      if (! bOwnsMemory) 
	base.Dispose (true);
    }
  }

  /// <summary>
  /// Passes the flag to the base constructor and allocates nothing here.
  /// </summary>
  public vtkUnstructuredGridAlgorithm(bool donothing) : base(donothing) {}
  /// <summary>
  /// Adopts an existing native pointer; NewInstance, SafeDownCast and the getters all build their
  /// wrappers through this overload.
  /// </summary>
  public vtkUnstructuredGridAlgorithm(IntPtr native, bool bConst) : base(native, bConst) {}

  private void CallBackSetFunction()
  {
  }
  /// <summary>
  /// With disposing true the try returns at once, yet the finally still runs base.Dispose(true);
  /// with false only base.Dispose(false) runs, so the base is called exactly once on each path.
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
