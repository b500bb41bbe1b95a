/*
 * Wraps a native vtkParallelCoordinatesActor, a vtkActor2D subclass, for managed callers. Beyond
 * the shared wrapper members it exposes two parameterless calls that choose whether independent
 * variables come from columns or from rows. Each of these forwards straight to the native method
 * of the same name. Every member gets the native pointer by downcasting m_instance anew, and
 * throws ApplicationException when the cast yields null.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkParallelCoordinatesActor : vtkActor2D {
  
  public string GetClassName() {
    unsafe {
    global::vtkParallelCoordinatesActor *my_this = global::vtkParallelCoordinatesActor.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkParallelCoordinatesActor NewInstance() {
    unsafe {
    global::vtkParallelCoordinatesActor *my_this = global::vtkParallelCoordinatesActor.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
// NewInstance asks the native object for a fresh instance of its own class and wraps that pointer
// in a new managed object with bConst false.
IntPtr intPtr_retVal = new IntPtr((global::vtkParallelCoordinatesActor*)my_this->NewInstance());
    return new vtkParallelCoordinatesActor(intPtr_retVal, false);
    }
  }

  public static new vtkParallelCoordinatesActor SafeDownCast(vtkObject o) {
    unsafe {
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkParallelCoordinatesActor*)global::vtkParallelCoordinatesActor.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkParallelCoordinatesActor(intPtr_retVal, false);
    }
  }
  public void SetIndependentVariablesToColumns() {
    unsafe {
    global::vtkParallelCoordinatesActor *my_this = global::vtkParallelCoordinatesActor.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // No state is kept on the managed side; the chosen mode lives only in the native actor.
    my_this->SetIndependentVariablesToColumns();
  }
  }

  public void SetIndependentVariablesToRows() {
    unsafe {
    global::vtkParallelCoordinatesActor *my_this = global::vtkParallelCoordinatesActor.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    my_this->SetIndependentVariablesToRows();
  }
  }


  public vtkParallelCoordinatesActor() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    // The pointer from New is cast to the native actor type, wrapped in an IntPtr and stored with
    // SetNativePointer.
    IntPtr thisOne = new IntPtr((global::vtkParallelCoordinatesActor*)global::vtkParallelCoordinatesActor.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  public vtkParallelCoordinatesActor([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Adopts an existing native pointer, as NewInstance and SafeDownCast do; bConst is handed to the
  /// base class unchanged.
  /// </summary>
  public vtkParallelCoordinatesActor(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkParallelCoordinatesActor_dummy() {
  }


  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
  if(disposing) {
  try {
    return;
  } finally {
    base.Dispose(disposing);
  }
  }
  base.Dispose(disposing);
  return;
  }
}
}
#pragma warning restore 1591
