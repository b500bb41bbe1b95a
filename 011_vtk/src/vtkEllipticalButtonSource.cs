/*
 * Wraps a native elliptical-button source whose address is held in the inherited m_instance field.
 * Every instance member recasts that address with the native SafeDownCast, throws
 * ApplicationException on null, and then forwards the call. The class adds no members of its own
 * beyond the type-specific casts, construction and disposal.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkEllipticalButtonSource : vtkButtonSource
  {
    /// <summary>
    /// Returns the class name reported by the native object, copied from its C string into a
    /// managed string by Marshal.PtrToStringAnsi.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkEllipticalButtonSource* ptr =
        global::vtkEllipticalButtonSource.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    /// <summary>
    /// Creates a new native object through the native NewInstance and wraps its pointer in a new
    /// managed wrapper that is independent of this one.
    /// </summary>
    unsafe public new vtkEllipticalButtonSource NewInstance() {
      global::vtkEllipticalButtonSource* ptr =
        global::vtkEllipticalButtonSource.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkEllipticalButtonSource* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkEllipticalButtonSource(_tempIntPtr, false);
    }

    /// <summary>
    /// Checks the argument's native pointer first as a generic vtkObject and throws if that cast
    /// fails. It then casts the pointer to this class and wraps the result in a new managed object
    /// that refers to the same native address.
    /// </summary>
    unsafe public new static vtkEllipticalButtonSource SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkEllipticalButtonSource* _temp = global::vtkEllipticalButtonSource.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkEllipticalButtonSource(_tempIntPtr, false);
    }

    /// <summary>
    /// The success flag makes the finally block dispose the wrapper only when New or
    /// SetNativePointer has thrown, and the exception still reaches the caller.
    /// </summary>
    unsafe public vtkEllipticalButtonSource() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkEllipticalButtonSource.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    public vtkEllipticalButtonSource(bool  donothing) : base(donothing) {
    }

    public vtkEllipticalButtonSource(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    void Shutdown() {
    }

    /// <summary>
    /// The empty try still sends calls with disposing true through finally, so base.Dispose(true)
    /// runs. Calls with disposing false go straight to base.Dispose(false).
    /// </summary>
    protected override void Dispose(bool  disposing) {
      if (disposing)
      {
        try {
        } finally {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(false);
      }
    }


#endregion
  }
}
