/*
 * Wraps a native rendered-area picker, a subtype of the area picker wrapper, exposing only the
 * type query, instance creation, downcasting and construction. Every instance call goes through
 * GetNativeInstance, which reruns the native downcast and turns a zero result into
 * ApplicationException via CheckDownCast.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkRenderedAreaPicker : vtkAreaPicker {
    private static IntPtr CheckDownCast(IntPtr ptr) {
      if (ptr == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return ptr;
    }

    private IntPtr GetNativeInstance() {
      return CheckDownCast(vtkRenderedAreaPicker.vtkRenderedAreaPicker_SafeDownCast_2(m_instance));
    }

    public new string GetClassName() {
      IntPtr ptr0;
      {
        unsafe {
          ptr0 = vtkRenderedAreaPicker.vtkRenderedAreaPicker_GetClassName_0(GetNativeInstance());
        }
      }

      return Marshal.PtrToStringAnsi(ptr0);
    }

    public new vtkRenderedAreaPicker NewInstance() {
      IntPtr ptr0;
      vtkRenderedAreaPicker ret1;
      unsafe {
        ptr0 = vtkRenderedAreaPicker.vtkRenderedAreaPicker_NewInstance_1(GetNativeInstance());
      }

      ret1 = new vtkRenderedAreaPicker(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// There are two distinct failure modes. A null o, or an o holding a zero pointer, throws. A
    /// valid object whose native type does not match makes the native downcast return zero, which
    /// is reported as null.
    /// </summary>
    public static new vtkRenderedAreaPicker SafeDownCast(vtkObject o) {
      IntPtr ptr0;
      vtkRenderedAreaPicker ret1;
      {
        unsafe {
          ptr0 = vtkRenderedAreaPicker.vtkRenderedAreaPicker_SafeDownCast_2(CheckDownCast(o.GetNativePointer()));
        }
      }

      if (ptr0 == IntPtr.Zero) {
        return null;
      }

      ret1 = new vtkRenderedAreaPicker(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// When the native New call or SetNativePointer throws, the wrapper is disposed through the
    /// base and the original exception is rethrown.
    /// </summary>
    public vtkRenderedAreaPicker() : base(false) {
      try {
        {
          unsafe {
            IntPtr ptr = vtkRenderedAreaPicker.vtkRenderedAreaPicker_New_3();
            SetNativePointer(ptr);
          }
        }
      }
      catch (Exception) {
        base.Dispose(true);
        throw;
      }
    }

    public vtkRenderedAreaPicker(bool donothing) : base(donothing) {
    }

    public vtkRenderedAreaPicker(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Both branches hand the same flag to base.Dispose.
    /// </summary>
    protected override void Dispose(bool a) {
      if (a) {
        base.Dispose(true);
        return;
      }

      base.Dispose(false);
    }
  }
}
