/*
 * Wraps a native iterator over a data-array collection for managed callers by forwarding each call
 * through P/Invoke to the native object held in m_instance. Every instance method first passes
 * m_instance through DownCastNative, which throws ApplicationException when the native downcast
 * yields zero. Pointers returned from native code are wrapped in new managed objects with bConst
 * false.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;

public partial class vtkDataArrayCollectionIterator : vtkCollectionIterator {
  public new string GetClassName() {
    IntPtr cppResult =  vtkDataArrayCollectionIterator_GetClassName_16(DownCastNative(m_instance));
    return Marshal.PtrToStringAnsi(cppResult);
  }
  new public vtkDataArrayCollectionIterator NewInstance() {
    IntPtr cppResult =  vtkDataArrayCollectionIterator_NewInstance_17(DownCastNative(m_instance));
    // Each call builds a new wrapper around the returned pointer.
    return new vtkDataArrayCollectionIterator(cppResult, false);
  }
  new public static vtkDataArrayCollectionIterator SafeDownCast(vtkObject o) {
    // A null o throws NullReferenceException, and a zero source pointer throws
    // ApplicationException. The pointer that comes back from the native downcast is wrapped as it
    // is.
    IntPtr native = o.GetNativePointer();
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return new vtkDataArrayCollectionIterator(vtkDataArrayCollectionIterator_SafeDownCast_20(native), false);
  }
  public void SetCollection(vtkDataArrayCollection arg0) {
    // The collection is checked only for a zero pointer. It is not downcast before it is handed to
    // the native setter.
    IntPtr native_arg0 = arg0.GetNativePointer();
    if (native_arg0 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkDataArrayCollectionIterator_SetCollection_24(DownCastNative(m_instance), native_arg0);
  }
  public vtkDataArray GetDataArray() {
    IntPtr cppResult =  vtkDataArrayCollectionIterator_GetDataArray_29(DownCastNative(m_instance));
    return new vtkDataArray(cppResult, false);
  }
  public vtkDataArrayCollectionIterator() : base(false) {
    // If creating or attaching the native object throws, constructed stays false. The finally
    // block then disposes the half-built wrapper while the exception still propagates.
    bool constructed = false;
    try {
      IntPtr ptr = vtkDataArrayCollectionIterator_vtkDataArrayCollectionIterator_34();
      SetNativePointer(ptr);
      constructed = true;
    }
    finally {
      if (!constructed) {
        base.Dispose(true);
      }
    }
  }
  public vtkDataArrayCollectionIterator(bool donothing) : base(donothing) { }
  public vtkDataArrayCollectionIterator(IntPtr native, bool bConst) : base(native, bConst) { }
  private void ResetPinvokeHandles() {
  }
  /// <summary>
  /// This guard is shared by all instance calls. It runs the native downcast and turns a zero
  /// result into ApplicationException.
  /// </summary>
  private static IntPtr DownCastNative(IntPtr ptr) {
    IntPtr native = vtkDataArrayCollectionIterator_SafeDownCast_20(ptr);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }
  protected override void Dispose(bool disposing) {
    // Both branches end in base.Dispose, so this class releases nothing of its own.
    if (disposing) {
      try {
      }
      finally {
        base.Dispose(disposing);
      }
    } else {
      base.Dispose(disposing);
    }
}
}
}
