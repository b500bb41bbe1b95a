/*
 * Wraps a native vtkPointsPainter, a vtkPrimitivePainter subclass, with the common wrapper members
 * and no painter-specific calls. Construction allocates the native painter and records its
 * pointer. NewInstance and SafeDownCast return new managed wrappers around pointers from the
 * native side. Each method casts m_instance to the native type on every call and throws
 * ApplicationException when that fails.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkPointsPainter : vtkPrimitivePainter {
  
  public string GetClassName() {
    unsafe {
    global::vtkPointsPainter *my_this = global::vtkPointsPainter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkPointsPainter NewInstance() {
    unsafe {
    global::vtkPointsPainter *my_this = global::vtkPointsPainter.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
// The native NewInstance result is cast to vtkPointsPainter and wrapped with bConst false, so this
// wrapper and the new one refer to different native objects.
IntPtr intPtr_retVal = new IntPtr((global::vtkPointsPainter*)my_this->NewInstance());
    return new vtkPointsPainter(intPtr_retVal, false);
    }
  }

  public static new vtkPointsPainter SafeDownCast(vtkObject o) {
    unsafe {
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPointsPainter*)global::vtkPointsPainter.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkPointsPainter(intPtr_retVal, false);
    }
  }

  public vtkPointsPainter() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    IntPtr thisOne = new IntPtr((global::vtkPointsPainter*)global::vtkPointsPainter.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  /// <summary>
  /// Passes the flag to the base constructor and allocates nothing, unlike the parameterless
  /// constructor.
  /// </summary>
  public vtkPointsPainter([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  public vtkPointsPainter(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkPointsPainter_dummy() {
  }


  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
  if(disposing) {
  try {
    return;
  } finally {
    base.Dispose(disposing);
  }
  }
  // Reached only when disposing is false; the true case has already returned through the finally
  // above.
  base.Dispose(disposing);
  return;
  }
}
}
#pragma warning restore 1591
