/*
 * Wraps a native algorithm that takes a renderer as input and produces image data. SetInput passes
 * the renderer's checked pointer to the native object. GetOutput wraps whatever image pointer the
 * native side returns in a new vtkImageData. Every call first resolves this object's pointer
 * through GetNativeInstance, which throws ApplicationException when the native downcast yields
 * zero.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkRendererSource : vtkAlgorithm {
    private static IntPtr CheckDownCast(IntPtr ptr) {
      if (ptr == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return ptr;
    }

    private IntPtr GetNativeInstance() {
      return CheckDownCast(vtkRendererSource.vtkRendererSource_SafeDownCast_2(m_instance));
    }

    public new string GetClassName() {
      IntPtr ptr0;
      {
        unsafe {
          ptr0 = vtkRendererSource.vtkRendererSource_GetClassName_0(GetNativeInstance());
        }
      }

      return Marshal.PtrToStringAnsi(ptr0);
    }

    public new vtkRendererSource NewInstance() {
      IntPtr ptr0;
      vtkRendererSource ret1;
      unsafe {
        ptr0 = vtkRendererSource.vtkRendererSource_NewInstance_1(GetNativeInstance());
      }

      ret1 = new vtkRendererSource(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// A null o or one holding a zero pointer throws; an object whose native type does not match
    /// comes back as null.
    /// </summary>
    public static new vtkRendererSource SafeDownCast(vtkObject o) {
      IntPtr ptr0;
      vtkRendererSource ret1;
      {
        unsafe {
          ptr0 = vtkRendererSource.vtkRendererSource_SafeDownCast_2(CheckDownCast(o.GetNativePointer()));
        }
      }

      if (ptr0 == IntPtr.Zero) {
        return null;
      }

      ret1 = new vtkRendererSource(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// A null renderer throws NullReferenceException and one holding a zero pointer throws
    /// ApplicationException; in both cases nothing is sent to native code.
    /// </summary>
    public void SetInput(vtkRenderer arg0) {
      unsafe {
        IntPtr renderer = CheckDownCast(arg0.GetNativePointer());
        vtkRendererSource.vtkRendererSource_SetInput_3(GetNativeInstance(), renderer);
      }
    }

    public vtkImageData GetOutput() {
      IntPtr ptr0;
      vtkImageData ret1;
      unsafe {
        ptr0 = vtkRendererSource.vtkRendererSource_GetOutput_4(GetNativeInstance());
      }

      // A new wrapper is made on every call, so repeated calls give distinct managed objects even
      // for one native image.
      ret1 = new vtkImageData(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// If creating or attaching the native object throws, the base is disposed and the exception is
    /// rethrown unchanged.
    /// </summary>
    public vtkRendererSource() : base(false) {
      try {
        {
          unsafe {
            IntPtr ptr = vtkRendererSource.vtkRendererSource_New_5();
            SetNativePointer(ptr);
          }
        }
      }
      catch (Exception) {
        base.Dispose(true);
        throw;
      }
    }

    public vtkRendererSource(bool donothing) : base(donothing) {
    }

    public vtkRendererSource(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Both branches forward the same flag to base.Dispose.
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
