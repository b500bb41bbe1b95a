/*
 * Wraps a native vtkPixelBufferObject. It exposes calls that attach the object to a render window,
 * pass one-dimensional data through raw memory pointers, and bind or unbind it as a packed or
 * unpacked buffer. Every method downcasts m_instance to the native type first and throws
 * ApplicationException if that yields null, so no native call is made on a wrapper of the wrong
 * class. SetContext and GetContext pass a vtkRenderWindow across, and Upload1D and Download1D
 * return the native bool result marked for one-byte marshalling.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
namespace vtk{
public class vtkPixelBufferObject : vtkObject {
  
  public string GetClassName() {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    return Marshal.PtrToStringAnsi(new IntPtr(((global::vtkObjectBase*)my_this)->GetClassName()));
    }
  }

  public vtkPixelBufferObject NewInstance() {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPixelBufferObject*)my_this->NewInstance());
    return new vtkPixelBufferObject(intPtr_retVal, false);
    }
  }

  public static new vtkPixelBufferObject SafeDownCast(vtkObject o) {
    unsafe {
    global::vtkObject *intermediateObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(intermediateObject == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
IntPtr intPtr_retVal = new IntPtr((global::vtkPixelBufferObject*)global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)intermediateObject));
    return new vtkPixelBufferObject(intPtr_retVal, false);
    }
  }
  public void SetContext(vtkRenderWindow context) {
    unsafe {
    // The window is cast before the buffer object, and a null context throws
    // NullReferenceException on GetNativePointer.
    global::vtkRenderWindow *native_context = global::vtkRenderWindow.SafeDownCast((global::vtkObjectBase*)context.GetNativePointer().ToPointer());
    if(native_context == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    my_this->SetContext(native_context);
  }
  }

  public vtkRenderWindow GetContext() {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
// Each call builds a new vtkRenderWindow wrapper with bConst false around the returned pointer, so
// repeated calls give distinct managed objects.
IntPtr intPtr_retVal = new IntPtr((global::vtkRenderWindow*)my_this->GetContext());
    return new vtkRenderWindow(intPtr_retVal, false);
    }
  }

  /// <summary>
  /// Only the address in data is passed, so the caller keeps ownership of that memory. It must stay
  /// valid, and pinned if it is managed, until the call returns. numtuples, comps and increment are
  /// forwarded unchanged.
  /// </summary>
  [return: MarshalAs(UnmanagedType.U1)]
  public  bool Upload1D(int type, IntPtr data, uint numtuples, int comps, int increment) {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    bool ret = my_this->Upload1D(type,data.ToPointer(),numtuples,comps,increment);
    return ret;
  }
  }

  /// <summary>
  /// As with Upload1D, data is passed as a raw address, and dim, numcomps and increment go through
  /// without managed checks.
  /// </summary>
  [return: MarshalAs(UnmanagedType.U1)]
  public  bool Download1D(int type, IntPtr data, uint dim, int numcomps, int increment) {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    bool ret = my_this->Download1D(type,data.ToPointer(),dim,numcomps,increment);
    return ret;
  }
  }

  public void BindToPackedBuffer() {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // Binding and unbinding keep no managed state; which buffer is bound is held only by the
    // native object.
    my_this->BindToPackedBuffer();
  }
  }

  public void BindToUnPackedBuffer() {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    my_this->BindToUnPackedBuffer();
  }
  }

  public void UnBind() {
    unsafe {
    global::vtkPixelBufferObject *my_this = global::vtkPixelBufferObject.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(my_this == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
    my_this->UnBind();
  }
  }


  public vtkPixelBufferObject() : base(false) {
unsafe {
    bool ptrDisposed=false;
    try {
    // ptrDisposed is set only after the pointer is stored, so a failure in New or SetNativePointer
    // makes the finally block dispose the half-built wrapper.
    IntPtr thisOne = new IntPtr((global::vtkPixelBufferObject*)global::vtkPixelBufferObject.New());
    SetNativePointer(thisOne);
    ptrDisposed=true;
    } finally {
      if(!ptrDisposed) Dispose(true);
    }
}
  }

  public vtkPixelBufferObject([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Wraps an existing native pointer without allocating; NewInstance, GetContext-free paths such
  /// as SafeDownCast, and similar callers build their results through it.
  /// </summary>
  public vtkPixelBufferObject(IntPtr native, [MarshalAs(UnmanagedType.U1)]bool bConst): base(native,bConst) { }

  private void vtkPixelBufferObject_dummy() {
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
