/*
 * A managed wrapper around a native sphere widget derived from vtkAbstractWidget. Its geometry
 * comes from a vtkSphereRepresentation attached with SetRepresentation, not from setters of its
 * own. Each member recasts m_instance to the native widget type, throws ApplicationException if
 * the cast gives null, and forwards to one Module1 function. The parameterless constructor
 * allocates the native widget and disposes the wrapper if storing it fails.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

  public class vtkSphereWidget2 : vtkAbstractWidget {
    /// <summary>
    /// The returned sbyte pointer is converted into a managed string with Marshal.PtrToStringAnsi.
    /// </summary>
    public unsafe string GetClassName() {
      IntPtr tempReturn96;
      unsafe {
        global::vtkSphereWidget2* __arg0 = global::Module1.akd((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* __ret = global::Module1.jt((global::vtkObjectBase*)__arg0);
        tempReturn96 = (IntPtr)__ret;
      }
      return Marshal.PtrToStringAnsi(tempReturn96);
    }

    /// <summary>
    /// The native result is wrapped unchecked in a new vtkSphereWidget2, with bConst false.
    /// </summary>
    public unsafe vtkSphereWidget2 NewInstance() {
      IntPtr tempReturn97;
      unsafe {
        global::vtkSphereWidget2* __arg0 = global::Module1.akd((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereWidget2* __ret = global::Module1.ake(__arg0);
        tempReturn97 = (IntPtr)__ret;
      }
      return new vtkSphereWidget2(tempReturn97, false);
    }

    /// <summary>
    /// A null o throws at GetNativePointer. Only the first cast is tested for null before the
    /// second result is wrapped.
    /// </summary>
    public static unsafe vtkSphereWidget2 SafeDownCast(vtkObject o) {
      IntPtr tempArg0 = o.GetNativePointer();
      IntPtr tempReturn98;
      unsafe {
        global::vtkObject* __arg0 = global::Module1.ke((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereWidget2* __ret = global::Module1.akd((global::vtkObjectBase*)__arg0);
        tempReturn98 = (IntPtr)__ret;
      }
      return new vtkSphereWidget2(tempReturn98, false);
    }

    /// <summary>
    /// The representation is cast before this widget, so an argument of the wrong type throws
    /// first. A null r fails at GetNativePointer.
    /// </summary>
    public unsafe void SetRepresentation(vtkSphereRepresentation r) {
      IntPtr tempArg0 = r.GetNativePointer();
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereWidget2* __arg1 = global::Module1.akd((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.akf(__arg1, __arg0);
      }
    }

    /// <summary>
    /// The flag flips only after SetNativePointer returns. An earlier exception makes the finally
    /// block dispose the partial wrapper.
    /// </summary>
    public unsafe vtkSphereWidget2() : base(false) {
      bool __heap_allocated = false;
      try {
        IntPtr ___native = (IntPtr)global::Module1.akg();
        this.SetNativePointer(___native);
        __heap_allocated = true;
      } finally {
        if (!__heap_allocated) {
          Dispose (true);
        }
      }
    }

    public vtkSphereWidget2(bool donothing) : base(donothing) {}

    public vtkSphereWidget2(IntPtr native, bool bConst) : base(native, bConst) {}

    private void DummyMethod() {}

    /// <summary>
    /// base.Dispose(true) sits in a finally block so a thread abort cannot interrupt it.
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
