/*
 * A managed wrapper around a native sphere handle representation, reached through the inherited
 * m_instance pointer. Each member recasts that pointer to the native class and throws
 * ApplicationException if the cast yields null. It then forwards to one Module1 function, so this
 * class keeps no state of its own. The radius is written and read through separate native calls.
 * The two property setters cast a caller's vtkProperty to its native type and pass it down.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

  public class vtkSphereHandleRepresentation : vtkHandleRepresentation {
    /// <summary>
    /// The class-name pointer is converted once with Marshal.PtrToStringAnsi. The managed string is
    /// returned, and the pointer is not kept.
    /// </summary>
    public unsafe string GetClassName() {
      IntPtr tempReturn85;
      unsafe {
        global::vtkSphereHandleRepresentation* __arg0 = global::Module1.aim((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* __ret = global::Module1.jt((global::vtkObjectBase*)__arg0);
        tempReturn85 = (IntPtr)__ret;
      }
      return Marshal.PtrToStringAnsi(tempReturn85);
    }

    /// <summary>
    /// The pointer returned by the native call is placed, without inspection, in a new managed
    /// wrapper with bConst false.
    /// </summary>
    public unsafe vtkSphereHandleRepresentation NewInstance() {
      IntPtr tempReturn86;
      unsafe {
        global::vtkSphereHandleRepresentation* __arg0 = global::Module1.aim((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereHandleRepresentation* __ret = global::Module1.ain(__arg0);
        tempReturn86 = (IntPtr)__ret;
      }
      return new vtkSphereHandleRepresentation(tempReturn86, false);
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. A non-null o whose pointer fails
    /// the first cast throws ApplicationException. The second cast's result is wrapped without a
    /// check.
    /// </summary>
    public static unsafe vtkSphereHandleRepresentation SafeDownCast(vtkObject o) {
      IntPtr tempArg0 = o.GetNativePointer();
      IntPtr tempReturn87;
      unsafe {
        global::vtkObject* __arg0 = global::Module1.ke((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereHandleRepresentation* __ret = global::Module1.aim((global::vtkObjectBase*)__arg0);
        tempReturn87 = (IntPtr)__ret;
      }
      return new vtkSphereHandleRepresentation(tempReturn87, false);
    }

    /// <summary>
    /// The radius is passed through unchanged; zero, negative and NaN values are not screened here.
    /// </summary>
    public unsafe void SetSphereRadius(double arg0) {
      unsafe {
        global::vtkSphereHandleRepresentation* __arg0 = global::Module1.aim((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aip(__arg0, arg0);
      }
    }

    /// <summary>
    /// Returns whatever the native getter reports, so a value written with SetSphereRadius is seen
    /// only as the native side stores it.
    /// </summary>
    public unsafe double GetSphereRadius() {
      unsafe {
        global::vtkSphereHandleRepresentation* __arg0 = global::Module1.aim((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        double __ret = global::Module1.aiq(__arg0);
        return (double)__ret;
      }
    }

    /// <summary>
    /// The property is cast before this object, so an argument of the wrong type throws first. A
    /// null arg0 fails at GetNativePointer.
    /// </summary>
    public unsafe void SetProperty(vtkProperty arg0) {
      IntPtr tempArg0 = arg0.GetNativePointer();
      unsafe {
        global::vtkProperty* __arg0 = global::Module1.vv((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereHandleRepresentation* __arg1 = global::Module1.aim((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.air(__arg1, __arg0);
      }
    }

    /// <summary>
    /// Uses the same checks in the same order as SetProperty but forwards to a different native
    /// setter, so the normal and selected properties are set independently.
    /// </summary>
    public unsafe void SetSelectedProperty(vtkProperty arg0) {
      IntPtr tempArg0 = arg0.GetNativePointer();
      unsafe {
        global::vtkProperty* __arg0 = global::Module1.vv((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereHandleRepresentation* __arg1 = global::Module1.aim((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ais(__arg1, __arg0);
      }
    }

    /// <summary>
    /// The flag is set only after SetNativePointer returns. Any exception before that reaches the
    /// finally block, which disposes the half-built wrapper.
    /// </summary>
    public unsafe vtkSphereHandleRepresentation() : base(false) {
      bool __heap_allocated = false;
      try {
        IntPtr ___native = (IntPtr)global::Module1.aio();
        this.SetNativePointer(___native);
        __heap_allocated = true;
      } finally {
        if (!__heap_allocated) {
          Dispose (true);
        }
      }
    }

    public vtkSphereHandleRepresentation(bool donothing) : base(donothing) {}

    public vtkSphereHandleRepresentation(IntPtr native, bool bConst) : base(native, bConst) {}

    private void DummyMethod() {}

    /// <summary>
    /// Disposing runs base.Dispose(true) inside a finally block, which keeps a thread abort from
    /// interrupting it. The finalizer path forwards false.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if (disposing) {
        try {} finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  }
}
