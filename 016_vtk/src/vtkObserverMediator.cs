/*
 * Wraps a native vtkObserverMediator, exposing calls that attach it to a render window interactor
 * and that record or clear cursor shape requests made by interactor observers. Each method first
 * downcasts any wrapped argument to its native type, then downcasts m_instance to the native
 * mediator, and only then forwards the call. A failing cast therefore throws ApplicationException
 * before the native method runs. The default constructor allocates the native object, the other
 * constructors hand an existing pointer or a flag to the base class, and Dispose leaves cleanup to
 * vtkObject.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkObserverMediator : vtkObject {
  
  public string GetClassName() {
    unsafe {
    // m_instance is cast on every call rather than cached, so a wrapper whose native object is not
    // a vtkObserverMediator fails here with ApplicationException.
    global::vtkObserverMediator *my_this = global::vtkObserverMediator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkObserverMediator NewInstance() {
    unsafe {
    global::vtkObserverMediator *my_this = global::vtkObserverMediator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkObserverMediator*)my_this->NewInstance());
    return new vtkObserverMediator(intPtr_retVal, false);
    }
  }

  public static new vtkObserverMediator SafeDownCast(vtkObject o) {
    unsafe {
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkObserverMediator*)global::vtkObserverMediator.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    // A null from the first cast throws, but a native object of another class makes this method
    // return null. For example, passing a vtkPOVExporter wrapper yields null here.
    if(intPtr_retVal == IntPtr.Zero) return null;
    return new vtkObserverMediator(intPtr_retVal, false);
    }
  }
  public void SetInteractor(vtkRenderWindowInteractor iren) {
    unsafe {
    // A null iren throws NullReferenceException on GetNativePointer before any native call is
    // made.
    global::vtkRenderWindowInteractor *native_iren = global::vtkRenderWindowInteractor.SafeDownCast((global::vtkObjectBase*)iren.GetNativePointer().ToPointer());
    if(native_iren == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    global::vtkObserverMediator *my_this = global::vtkObserverMediator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    my_this->SetInteractor(native_iren);
  }
  }

  public int RequestCursorShape(vtkInteractorObserver arg0, int cursorShape) {
    unsafe {
    global::vtkInteractorObserver *native_arg0 = global::vtkInteractorObserver.SafeDownCast((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
    if(native_arg0 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    global::vtkObserverMediator *my_this = global::vtkObserverMediator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // The native return value is passed back unchanged; the managed side gives it no meaning of
    // its own.
    int ret = my_this->RequestCursorShape(native_arg0,cursorShape);
    return ret;
  }
  }

  public void RemoveAllCursorShapeRequests(vtkInteractorObserver arg0) {
    unsafe {
    // The observer is cast before the mediator itself, so an invalid observer throws even when
    // m_instance is valid.
    global::vtkInteractorObserver *native_arg0 = global::vtkInteractorObserver.SafeDownCast((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
    if(native_arg0 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    global::vtkObserverMediator *my_this = global::vtkObserverMediator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    my_this->RemoveAllCursorShapeRequests(native_arg0);
  }
  }


  public vtkObserverMediator() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    IntPtr thisOne = new IntPtr((global::vtkObserverMediator*)global::vtkObserverMediator.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  public vtkObserverMediator([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  public vtkObserverMediator(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkObserverMediator_dummy() {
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
