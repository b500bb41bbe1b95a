/*
 * A managed wrapper around a native sphere widget derived from vtk3DWidget. It offers display
 * mode, theta and phi resolution, radius and center, and calls that fill a caller's vtkPolyData or
 * vtkSphere. Each member recasts m_instance to the native widget type on every call, throws
 * ApplicationException when the cast gives null, and forwards to a single Module1 function. Values
 * live only on the native side; the sole copy made here is the three-element array returned by
 * GetCenter. Construction allocates the native widget, and a failure during construction disposes
 * the partial wrapper.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

  public class vtkSphereWidget : vtk3DWidget {
    /// <summary>
    /// The sbyte pointer that comes back is read as a null-terminated ANSI string and is not
    /// retained.
    /// </summary>
    public unsafe string GetClassName() {
      IntPtr tempReturn92;
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* __ret = global::Module1.jt((global::vtkObjectBase*)__arg0);
        tempReturn92 = (IntPtr)__ret;
      }
      return Marshal.PtrToStringAnsi(tempReturn92);
    }

    /// <summary>
    /// The returned native pointer is wrapped directly in a new managed vtkSphereWidget, with
    /// bConst false.
    /// </summary>
    public unsafe vtkSphereWidget NewInstance() {
      IntPtr tempReturn93;
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereWidget* __ret = global::Module1.ajo(__arg0);
        tempReturn93 = (IntPtr)__ret;
      }
      return new vtkSphereWidget(tempReturn93, false);
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. A failed first cast throws
    /// ApplicationException. The second cast is not null-checked before wrapping.
    /// </summary>
    public static unsafe vtkSphereWidget SafeDownCast(vtkObject o) {
      IntPtr tempArg0 = o.GetNativePointer();
      IntPtr tempReturn94;
      unsafe {
        global::vtkObject* __arg0 = global::Module1.ke((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereWidget* __ret = global::Module1.ajn((global::vtkObjectBase*)__arg0);
        tempReturn94 = (IntPtr)__ret;
      }
      return new vtkSphereWidget(tempReturn94, false);
    }

    /// <summary>
    /// Each of the three representation-mode setters takes no argument and calls a separate native
    /// function.
    /// </summary>
    public unsafe void SetRepresentationToOff() {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajp(__arg0);
      }
    }

    public unsafe void SetRepresentationToWireframe() {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajq(__arg0);
      }
    }

    public unsafe void SetRepresentationToSurface() {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajr(__arg0);
      }
    }

    /// <summary>
    /// The value goes straight to native code; no bounds are enforced on this side.
    /// </summary>
    public unsafe void SetThetaResolution(int r) {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajs(__arg0, r);
      }
    }

    /// <summary>
    /// Returns the native value as stored, which may not equal the last value set if the native
    /// side adjusts it.
    /// </summary>
    public unsafe int GetThetaResolution() {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        int __ret = global::Module1.ajt(__arg0);
        return (int)__ret;
      }
    }

    /// <summary>
    /// Like SetThetaResolution, the value is passed with no bounds check on this side.
    /// </summary>
    public unsafe void SetPhiResolution(int r) {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aju(__arg0, r);
      }
    }

    public unsafe int GetPhiResolution() {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        int __ret = global::Module1.ajv(__arg0);
        return (int)__ret;
      }
    }

    /// <summary>
    /// The radius is forwarded as given, so zero or negative values reach the native setter.
    /// </summary>
    public unsafe void SetRadius(double r) {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajw(__arg0, r);
      }
    }

    public unsafe double GetRadius() {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        double __ret = global::Module1.ajx(__arg0);
        return (double)__ret;
      }
    }

    /// <summary>
    /// The coordinates are passed as three doubles, with no array marshalling involved.
    /// </summary>
    public unsafe void SetCenter(double x, double y, double z) {
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.ajy(__arg0, x, y, z);
      }
    }

    /// <summary>
    /// Three doubles are copied from the native pointer into a new managed array. Editing the
    /// result never moves the widget; SetCenter does that.
    /// </summary>
    public unsafe double[] GetCenter() {
      uint SwigTmpVar0;
      double[] tempReturn95;
      unsafe {
        global::vtkSphereWidget* __arg0 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        double* __ret = global::Module1.ajz(__arg0);
        // The length of 3 is fixed here; the native side does not report a count.
        tempReturn95 = new double[3];
        SwigTmpVar0 = 0;
        // The loop copies indices 0, 1 and 2 and exits when SwigTmpVar0 equals 3. A native center
        // of (0, 0.5, -1) becomes {0, 0.5, -1}.
        do {
          tempReturn95[SwigTmpVar0] = __ret[SwigTmpVar0];
          ++SwigTmpVar0;
        } while (SwigTmpVar0 < 3);
      }
      return tempReturn95;
    }

    /// <summary>
    /// The caller supplies and keeps the vtkPolyData, which is cast and checked before this widget.
    /// Nothing is returned.
    /// </summary>
    public unsafe void GetPolyData(vtkPolyData pd) {
      IntPtr tempArg0 = pd.GetNativePointer();
      unsafe {
        global::vtkPolyData* __arg0 = global::Module1.ol((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereWidget* __arg1 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.akb(__arg1, __arg0);
      }
    }

    /// <summary>
    /// Fills the caller's vtkSphere, using the same cast order as GetPolyData.
    /// </summary>
    public unsafe void GetSphere(vtkSphere sphere) {
      IntPtr tempArg0 = sphere.GetNativePointer();
      unsafe {
        global::vtkSphere* __arg0 = global::Module1.ajh((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSphereWidget* __arg1 = global::Module1.ajn((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.akc(__arg1, __arg0);
      }
    }

    /// <summary>
    /// __heap_allocated turns true only after SetNativePointer succeeds. Otherwise the finally
    /// block calls Dispose(true) before the exception continues.
    /// </summary>
    public unsafe vtkSphereWidget() : base(false) {
      bool __heap_allocated = false;
      try {
        IntPtr ___native = (IntPtr)global::Module1.aka();
        this.SetNativePointer(___native);
        __heap_allocated = true;
      } finally {
        if (!__heap_allocated) {
          Dispose (true);
        }
      }
    }

    public vtkSphereWidget(bool donothing) : base(donothing) {}

    public vtkSphereWidget(IntPtr native, bool bConst) : base(native, bConst) {}

    private void DummyMethod() {}

    /// <summary>
    /// base.Dispose(true) runs in a finally block, keeping it safe from thread aborts. The
    /// non-disposing path forwards false.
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
