/*
 * A managed wrapper around a native sphere representation. It exposes its display mode,
 * tessellation, center, radius, handle placement and interaction state, plus calls that fill
 * caller-supplied vtkPolyData and vtkSphere objects. Each member recasts the inherited m_instance
 * pointer to the native type, throws ApplicationException on a null result, and calls one Module1
 * function. Where an argument is itself a wrapper, the argument is cast and checked before this
 * object. The managed side holds no values of its own; getters read straight from native memory,
 * and GetCenter copies three doubles into a new array.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

  public class vtkSphereRepresentation : vtkWidgetRepresentation {
    /// <summary>
    /// The class name is read from the returned sbyte pointer as a null-terminated ANSI string.
    /// </summary>
    public unsafe string GetClassName() {
      IntPtr tempReturn88;
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* __ret = global::Module1.jt((global::vtkObjectBase*)__arg0);
        tempReturn88 = (IntPtr)__ret;
      }
      return Marshal.PtrToStringAnsi(tempReturn88);
    }

    /// <summary>
    /// Wraps the returned pointer in a new vtkSphereRepresentation with bConst false; the pointer
    /// is not checked first.
    /// </summary>
    public unsafe vtkSphereRepresentation NewInstance() {
      IntPtr tempReturn89;
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereRepresentation* __ret = global::Module1.aiu(__arg0);
        tempReturn89 = (IntPtr)__ret;
      }
      return new vtkSphereRepresentation(tempReturn89, false);
    }

    /// <summary>
    /// A null o fails at GetNativePointer. Only the first cast is checked for null; the result of
    /// the second cast is wrapped as returned.
    /// </summary>
    public static unsafe vtkSphereRepresentation SafeDownCast(vtkObject o) {
      IntPtr tempArg0 = o.GetNativePointer();
      IntPtr tempReturn90;
      unsafe {
        global::vtkObject* __arg0 = global::Module1.ke((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereRepresentation* __ret = global::Module1.ait((global::vtkObjectBase*)__arg0);
        tempReturn90 = (IntPtr)__ret;
      }
      return new vtkSphereRepresentation(tempReturn90, false);
    }

    /// <summary>
    /// Off, Wireframe and Surface each call their own native function with no argument, so the mode
    /// constant never crosses into managed code.
    /// </summary>
    public unsafe void SetRepresentationToOff() {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aiv(__arg0);
      }
    }

    public unsafe void SetRepresentationToWireframe() {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aiw(__arg0);
      }
    }

    public unsafe void SetRepresentationToSurface() {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aix(__arg0);
      }
    }

    /// <summary>
    /// The resolution goes to native code unchanged; no range check happens here, so zero or
    /// negative values reach the native setter.
    /// </summary>
    public unsafe void SetThetaResolution(int r) {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aiy(__arg0, r);
      }
    }

    /// <summary>
    /// Returns the native value directly, which may differ from what was passed to
    /// SetThetaResolution if the native side adjusts it.
    /// </summary>
    public unsafe int GetThetaResolution() {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        int __ret = global::Module1.aiz(__arg0);
        return (int)__ret;
      }
    }

    /// <summary>
    /// Follows the same pass-through rule as SetThetaResolution, through a separate native setter.
    /// </summary>
    public unsafe void SetPhiResolution(int r) {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aja(__arg0, r);
      }
    }

    public unsafe int GetPhiResolution() {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        int __ret = global::Module1.ajb(__arg0);
        return (int)__ret;
      }
    }

    /// <summary>
    /// The three coordinates are passed as separate doubles rather than as an array, so no buffer
    /// is pinned or copied.
    /// </summary>
    public unsafe void SetCenter(double x, double y, double z) {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajc(__arg0, x, y, z);
      }
    }

    /// <summary>
    /// The native getter returns a pointer to at least three doubles. These are copied into a fresh
    /// managed array, so writing to the returned array leaves the native center unchanged.
    /// </summary>
    public unsafe double[] GetCenter() {
      uint SwigTmpVar0;
      double[] tempReturn91;
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        double* __ret = global::Module1.ajd(__arg0);
        // The length is fixed at 3 by this code, not taken from the native side.
        tempReturn91 = new double[3];
        SwigTmpVar0 = 0;
        // The do-while body runs for indices 0, 1 and 2, then stops when SwigTmpVar0 reaches 3.
        // For example, a native center of (1, 2, 3) yields a managed array {1, 2, 3}.
        do {
          tempReturn91[SwigTmpVar0] = __ret[SwigTmpVar0];
          ++SwigTmpVar0;
        } while (SwigTmpVar0 < 3);
      }
      return tempReturn91;
    }

    /// <summary>
    /// The radius is passed through unchanged, with no check for zero or negative values.
    /// </summary>
    public unsafe void SetRadius(double r) {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajj(__arg0, r);
      }
    }

    /// <summary>
    /// Reads through a different native entry point than the one SetRadius writes through.
    /// </summary>
    public unsafe double GetRadius() {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        double __ret = global::Module1.aje(__arg0);
        return (double)__ret;
      }
    }

    /// <summary>
    /// The position is sent as three separate doubles.
    /// </summary>
    public unsafe void SetHandlePosition(double x, double y, double z) {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajf(__arg0, x, y, z);
      }
    }

    /// <summary>
    /// The direction components are forwarded unchanged and are not normalized here, so (0, 0, 2)
    /// reaches native code as (0, 0, 2).
    /// </summary>
    public unsafe void SetHandleDirection(double dx, double dy, double dz) {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajg(__arg0, dx, dy, dz);
      }
    }

    /// <summary>
    /// Returns nothing, so any output reaches the caller only through the vtkPolyData passed in. It
    /// is cast before this object, and a null pd fails at GetNativePointer.
    /// </summary>
    public unsafe void GetPolyData(vtkPolyData pd) {
      IntPtr tempArg0 = pd.GetNativePointer();
      unsafe {
        global::vtkPolyData* __arg0 = global::Module1.ol((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereRepresentation* __arg1 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajk(__arg1, __arg0);
      }
    }

    /// <summary>
    /// Works like GetPolyData. The caller's vtkSphere is cast first and then handed to native code
    /// together with this representation, and the method returns nothing.
    /// </summary>
    public unsafe void GetSphere(vtkSphere sphere) {
      IntPtr tempArg0 = sphere.GetNativePointer();
      unsafe {
        global::vtkSphere* __arg0 = global::Module1.ajh((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereRepresentation* __arg1 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajl(__arg1, __arg0);
      }
    }

    /// <summary>
    /// The state integer is forwarded with no range check here.
    /// </summary>
    public unsafe void SetInteractionState(int state) {
      unsafe {
        global::vtkSphereRepresentation* __arg0 = global::Module1.ait((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajm(__arg0, state);
      }
    }

    /// <summary>
    /// __heap_allocated becomes true only once SetNativePointer has returned. If allocation or
    /// storing throws, the finally block calls Dispose(true) on the incomplete wrapper.
    /// </summary>
    public unsafe vtkSphereRepresentation() : base(false) {
      bool __heap_allocated = false;
      try {
        IntPtr ___native = (IntPtr)global::Module1.aji();
        this.SetNativePointer(___native);
        __heap_allocated = true;
      } finally {
        if (!__heap_allocated) {
          Dispose (true);
        }
      }
    }

    public vtkSphereRepresentation(bool donothing) : base(donothing) {}

    public vtkSphereRepresentation(IntPtr native, bool bConst) : base(native, bConst) {}

    private void DummyMethod() {}

    /// <summary>
    /// The disposing branch wraps base.Dispose(true) in a finally block so a thread abort cannot
    /// interrupt it. The finalizer branch forwards false.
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
