/*
 * Wraps a native vtkViewDependentErrorMetric held in the inherited m_instance pointer. Each
 * instance method passes m_instance through Module1.ckq, throws ApplicationException when that
 * gives null, and forwards one value or object to a Module1 function. SetPixelTolerance forwards a
 * double to ckt and SetViewport forwards a vtkViewport to cku; neither returns anything.
 * SafeDownCast differs from the instance methods in that a null ckq result gives null rather than
 * an exception.
 */
namespace vtk {
using System;
using System.Runtime.InteropServices;
public class vtkViewDependentErrorMetric : vtkGenericSubdivisionErrorMetric {
  /// <summary>
  /// Copies the ANSI name at the pointer vo returns into a managed string, stopping at the first
  /// zero byte.
  /// </summary>
  public unsafe string GetClassName()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkViewDependentErrorMetric* op = (global::vtkViewDependentErrorMetric*) ptr0.ToPointer();
      global::vtkViewDependentErrorMetric* ptr1 = Module1.ckq((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr2 = Module1.vo((global::vtkObjectBase*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return Marshal.PtrToStringAnsi(ptr3);
    }
  }
  /// <summary>
  /// Wraps the ckr result in a new managed object through the pointer-adopting constructor; cks is
  /// not called.
  /// </summary>
  public unsafe vtkViewDependentErrorMetric NewInstance()
  {
    unsafe {
      IntPtr ptr0 = m_instance;
      global::vtkViewDependentErrorMetric* op = (global::vtkViewDependentErrorMetric*) ptr0.ToPointer();
      global::vtkViewDependentErrorMetric* ptr1 = Module1.ckq((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkViewDependentErrorMetric* ptr2 = Module1.ckr((global::vtkViewDependentErrorMetric*)ptr1);
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkViewDependentErrorMetric(ptr3, false);
    }
  }
  /// <summary>
  /// Static entry from any vtkObject; a null o throws NullReferenceException at GetNativePointer
  /// and a null from wj throws ApplicationException.
  /// </summary>
  public static unsafe vtkViewDependentErrorMetric SafeDownCast(vtkObject o)
  {
    unsafe {
      IntPtr ptr0 = o.GetNativePointer();
      global::vtkObject* op = (global::vtkObject*) ptr0.ToPointer();
      global::vtkObject* ptr1 = Module1.wj((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkViewDependentErrorMetric* ptr2 = Module1.ckq((global::vtkObjectBase*)ptr1);
      // A null ckq result returns null instead of throwing, so callers must test the result before
      // use.
      if (IntPtr.Zero == (IntPtr) ptr2)
        return null;
      IntPtr ptr3 = new IntPtr((void*) ptr2);
      return new vtkViewDependentErrorMetric(ptr3, false);
    }
  }
  /// <summary>
  /// The double goes to ckt unchanged; no range check is made here, so any value, including
  /// negative or NaN, is forwarded.
  /// </summary>
  public unsafe void SetPixelTolerance( double value)
  {
    unsafe {
      IntPtr ptr0p = m_instance;
      global::vtkViewDependentErrorMetric* op = (global::vtkViewDependentErrorMetric*) ptr0p.ToPointer();
      global::vtkViewDependentErrorMetric* ptr0 = Module1.ckq((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr0))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.ckt((global::vtkViewDependentErrorMetric*)ptr0, (double) value);
    }
  }
  /// <summary>
  /// The viewport's pointer from ws is null-checked before m_instance is read, so a rejected
  /// viewport throws without touching this object; a null viewport throws NullReferenceException at
  /// GetNativePointer.
  /// </summary>
  public unsafe void SetViewport( vtkViewport viewport)
  {
    IntPtr ptr0p = viewport.GetNativePointer();
    global::vtkViewport* ptr0 = Module1.ws((global::vtkObjectBase*)ptr0p.ToPointer());
    if (! (IntPtr.Zero != (IntPtr) ptr0))
      throw new ApplicationException("Could not downcast pointer to native class.");
    unsafe {
      IntPtr ptr1p = m_instance;
      global::vtkViewDependentErrorMetric* op = (global::vtkViewDependentErrorMetric*) ptr1p.ToPointer();
      global::vtkViewDependentErrorMetric* ptr1 = Module1.ckq((global::vtkObjectBase*)op);
      if (! (IntPtr.Zero != (IntPtr) ptr1))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.cku((global::vtkViewDependentErrorMetric*)ptr1, (global::vtkViewport*)ptr0);
    }
  }

  /// <summary>
  /// cks allocates the native object; bOwnsMemory turns true only after SetNativePointer succeeds,
  /// and otherwise the finally disposes the base.
  /// </summary>
  public unsafe vtkViewDependentErrorMetric() : base(false) {
    bool bOwnsMemory = false;
    try {
      IntPtr ptr0 = new IntPtr( (void*) Module1.cks());
      base.SetNativePointer(ptr0);
      bOwnsMemory = true;
    } finally {
      if (! bOwnsMemory) 
	base.Dispose (true);
    }
  }

  public vtkViewDependentErrorMetric(bool donothing) : base(donothing) {}
  public vtkViewDependentErrorMetric(IntPtr native, bool bConst) : base(native, bConst) {}

  private void CallBackSetFunction()
  {
  }
  /// <summary>
  /// The return inside try does not skip the finally, so disposing true still reaches
  /// base.Dispose(true); disposing false calls base.Dispose(false) once.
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
