/*
 * Gives managed code a handle on a native quaternion interpolator. Each method resolves the
 * wrapped pointer through GetNativeInstance, which repeats the native downcast and throws on a
 * zero result, then forwards to a single native call. The stored quaternions, the range reported
 * by GetMinimumT and GetMaximumT, and the interpolation type are held only by the native object;
 * the wrapper stores none of them. Construction creates the native object and disposes the base if
 * that step throws.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkQuaternionInterpolator : vtkObject {
    /// <summary>
    /// Zero pointers become ApplicationException here, which stops the call before native code sees
    /// a null object.
    /// </summary>
    private static IntPtr CheckDownCast(IntPtr ptr) {
      if (ptr == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return ptr;
    }

    private IntPtr GetNativeInstance() {
      // Done anew on each call, so a wrapper around an object of another native type fails here
      // with ApplicationException.
      return CheckDownCast(vtkQuaternionInterpolator.vtkQuaternionInterpolator_SafeDownCast_2(m_instance));
    }

    public new string GetClassName() {
      IntPtr ptr0;
      {
        unsafe {
          ptr0 = vtkQuaternionInterpolator.vtkQuaternionInterpolator_GetClassName_0(GetNativeInstance());
        }
      }

      return Marshal.PtrToStringAnsi(ptr0);
    }

    public new vtkQuaternionInterpolator NewInstance() {
      IntPtr ptr0;
      vtkQuaternionInterpolator ret1;
      unsafe {
        ptr0 = vtkQuaternionInterpolator.vtkQuaternionInterpolator_NewInstance_1(GetNativeInstance());
      }

      ret1 = new vtkQuaternionInterpolator(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// A null o throws NullReferenceException, and an o holding a zero pointer throws
    /// ApplicationException before the native downcast runs.
    /// </summary>
    public static new vtkQuaternionInterpolator SafeDownCast(vtkObject o) {
      IntPtr ptr0;
      vtkQuaternionInterpolator ret1;
      {
        unsafe {
          ptr0 = vtkQuaternionInterpolator.vtkQuaternionInterpolator_SafeDownCast_2(CheckDownCast(o.GetNativePointer()));
        }
      }

      ret1 = new vtkQuaternionInterpolator(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// This getter and the two that follow return what the native object reports at call time;
    /// nothing is cached here, so each call reflects the native state at that moment.
    /// </summary>
    public int GetNumberOfQuaternions() {
      int ret;
      unsafe {
        ret = vtkQuaternionInterpolator.vtkQuaternionInterpolator_GetNumberOfQuaternions_3(GetNativeInstance());
      }

      return ret;
    }

    public double GetMinimumT() {
      double ret;
      unsafe {
        ret = vtkQuaternionInterpolator.vtkQuaternionInterpolator_GetMinimumT_4(GetNativeInstance());
      }

      return ret;
    }

    public double GetMaximumT() {
      double ret;
      unsafe {
        ret = vtkQuaternionInterpolator.vtkQuaternionInterpolator_GetMaximumT_5(GetNativeInstance());
      }

      return ret;
    }

    public void Initialize() {
      unsafe {
        vtkQuaternionInterpolator.vtkQuaternionInterpolator_Initialize_6(GetNativeInstance());
      }
    }

    /// <summary>
    /// t is passed through unchanged; what happens when it matches no stored quaternion is decided
    /// by the native function.
    /// </summary>
    public void RemoveQuaternion(double t) {
      unsafe {
        vtkQuaternionInterpolator.vtkQuaternionInterpolator_RemoveQuaternion_7(GetNativeInstance(), t);
      }
    }

    /// <summary>
    /// The two interpolation-type setters take no argument; each call selects its type on the
    /// native object.
    /// </summary>
    public void SetInterpolationTypeToLinear() {
      unsafe {
        vtkQuaternionInterpolator.vtkQuaternionInterpolator_SetInterpolationTypeToLinear_8(GetNativeInstance());
      }
    }

    public void SetInterpolationTypeToSpline() {
      unsafe {
        vtkQuaternionInterpolator.vtkQuaternionInterpolator_SetInterpolationTypeToSpline_9(GetNativeInstance());
      }
    }

    /// <summary>
    /// If native creation fails, base.Dispose(true) releases the half-built wrapper, and throw
    /// rethrows the same exception with its stack intact.
    /// </summary>
    public vtkQuaternionInterpolator() : base(false) {
      try {
        {
          unsafe {
            IntPtr ptr = vtkQuaternionInterpolator.vtkQuaternionInterpolator_New_10();
            SetNativePointer(ptr);
          }
        }
      }
      catch (Exception) {
        base.Dispose(true);
        throw;
      }
    }

    public vtkQuaternionInterpolator(bool donothing) : base(donothing) {
    }

    public vtkQuaternionInterpolator(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Forwards the flag unchanged to the base in both branches.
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
