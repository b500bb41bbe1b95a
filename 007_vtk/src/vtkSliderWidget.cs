/*
 * A managed wrapper around a native slider widget, reached through the inherited m_instance
 * pointer. Each instance method first recasts m_instance to the native widget type. If that cast
 * yields null, the method throws ApplicationException; otherwise it forwards to one Module1
 * function. The parameterless constructor allocates the native object and stores it with
 * SetNativePointer, while the other two constructors pass a flag or an existing pointer to the
 * base class. Native objects returned by a call come back in new managed wrappers, and native
 * strings are read into managed strings.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

  public class vtkSliderWidget : vtkAbstractWidget {
    /// <summary>
    /// The cast is redone on every call rather than cached, so a wrapper whose pointer does not
    /// cast to this native class fails on first use. The returned sbyte pointer is read as a
    /// null-terminated ANSI string.
    /// </summary>
    public unsafe string GetClassName() {
      IntPtr tempReturn73;
      unsafe {
        global::vtkSliderWidget* __arg0 = global::Module1.aif((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* __ret = global::Module1.jt((global::vtkObjectBase*)__arg0);
        tempReturn73 = (IntPtr)__ret;
      }
      return Marshal.PtrToStringAnsi(tempReturn73);
    }

    /// <summary>
    /// The pointer that comes back from the native call is wrapped, as it is, in a new managed
    /// vtkSliderWidget, with false passed as bConst.
    /// </summary>
    public unsafe vtkSliderWidget NewInstance() {
      IntPtr tempReturn74;
      unsafe {
        global::vtkSliderWidget* __arg0 = global::Module1.aif((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSliderWidget* __ret = global::Module1.aig(__arg0);
        tempReturn74 = (IntPtr)__ret;
      }
      return new vtkSliderWidget(tempReturn74, false);
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer before any native code runs. Only
    /// the first cast is null-checked. The second cast's result is wrapped as it comes back.
    /// </summary>
    public static unsafe vtkSliderWidget SafeDownCast(vtkObject o) {
      IntPtr tempArg0 = o.GetNativePointer();
      IntPtr tempReturn75;
      unsafe {
        global::vtkObject* __arg0 = global::Module1.ke((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSliderWidget* __ret = global::Module1.aif((global::vtkObjectBase*)__arg0);
        tempReturn75 = (IntPtr)__ret;
      }
      return new vtkSliderWidget(tempReturn75, false);
    }

    /// <summary>
    /// The representation is cast before this widget, so a representation of the wrong native type
    /// throws before the widget pointer is examined. A null r fails at GetNativePointer.
    /// </summary>
    public unsafe void SetRepresentation(vtkSliderRepresentation r) {
      IntPtr tempArg0 = r.GetNativePointer();
      unsafe {
        global::vtkSliderRepresentation* __arg0 = global::Module1.rf((global::vtkObjectBase*)tempArg0.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSliderWidget* __arg1 = global::Module1.aif((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg1 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aih(__arg1, __arg0);
      }
    }

    /// <summary>
    /// The three animation-mode setters take no argument and each call a separate native function,
    /// so the mode value never passes through managed code.
    /// </summary>
    public unsafe void SetAnimationModeToOff() {
      unsafe {
        global::vtkSliderWidget* __arg0 = global::Module1.aif((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aii(__arg0);
      }
    }

    public unsafe void SetAnimationModeToJump() {
      unsafe {
        global::vtkSliderWidget* __arg0 = global::Module1.aif((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aij(__arg0);
      }
    }

    public unsafe void SetAnimationModeToAnimate() {
      unsafe {
        global::vtkSliderWidget* __arg0 = global::Module1.aif((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (!(__arg0 != null)) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aik(__arg0);
      }
    }

    /// <summary>
    /// __heap_allocated becomes true only after SetNativePointer returns. If allocation or storing
    /// the pointer throws, the finally block calls Dispose(true) on the half-built wrapper before
    /// the exception propagates.
    /// </summary>
    public unsafe vtkSliderWidget() : base(false) {
      bool __heap_allocated = false;
      try {
        IntPtr ___native = (IntPtr)global::Module1.ail();
        this.SetNativePointer(___native);
        __heap_allocated = true;
      } finally {
        if (!__heap_allocated) {
          Dispose (true);
        }
      }
    }

    public vtkSliderWidget(bool donothing) : base(donothing) {}

    public vtkSliderWidget(IntPtr native, bool bConst) : base(native, bConst) {}

    private void DummyMethod() {}

    /// <summary>
    /// base.Dispose(true) runs inside a finally block, so an asynchronous thread abort cannot cut
    /// it off midway. The finalizer path passes false straight through.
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
