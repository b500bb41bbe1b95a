/*
 * Wraps a native renderer delegate object with only a type query, instance creation and
 * construction. Both instance methods resolve the pointer through GetNativeInstance, which calls
 * the native downcast and raises ApplicationException when it returns zero.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkRendererDelegate : vtkObject {
    private static IntPtr CheckDownCast(IntPtr ptr) {
      if (ptr == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return ptr;
    }

    /// <summary>
    /// The downcast runs on each call, so a wrapper whose native object is of another type fails
    /// here rather than inside the native function.
    /// </summary>
    private IntPtr GetNativeInstance() {
      return CheckDownCast(vtkRendererDelegate.vtkRendererDelegate_SafeDownCast(m_instance));
    }

    public new string GetClassName() {
      IntPtr ptr0;
      {
        unsafe {
          ptr0 = vtkRendererDelegate.vtkRendererDelegate_GetClassName_0(GetNativeInstance());
        }
      }

      return Marshal.PtrToStringAnsi(ptr0);
    }

    public new vtkRendererDelegate NewInstance() {
      IntPtr ptr0;
      vtkRendererDelegate ret1;
      unsafe {
        ptr0 = vtkRendererDelegate.vtkRendererDelegate_NewInstance_1(GetNativeInstance());
      }

      ret1 = new vtkRendererDelegate(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// A failure in the native New call or in SetNativePointer disposes the base and rethrows the
    /// original exception.
    /// </summary>
    public vtkRendererDelegate() : base(false) {
      try {
        {
          unsafe {
            IntPtr ptr = vtkRendererDelegate.vtkRendererDelegate_New_2();
            SetNativePointer(ptr);
          }
        }
      }
      catch (Exception) {
        base.Dispose(true);
        throw;
      }
    }

    public vtkRendererDelegate(bool donothing) : base(donothing) {
    }

    public vtkRendererDelegate(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Passes the flag unchanged to the base in both branches.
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
