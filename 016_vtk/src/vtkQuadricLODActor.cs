/*
 * Wraps a native level-of-detail actor in a managed class. Each public method first resolves the
 * wrapped pointer through GetNativeInstance, then forwards to one native function.
 * GetNativeInstance reruns the native downcast on m_instance and rejects a zero result via
 * CheckDownCast. Object arguments such as the clustering filter or the camera are unwrapped with
 * GetNativePointer and checked the same way before the call. The default constructor creates the
 * native object and attaches its pointer; if that fails, the base is disposed before the exception
 * propagates.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkQuadricLODActor : vtkActor {
    /// <summary>
    /// Turns a zero native pointer into an ApplicationException, so a failed downcast or an empty
    /// wrapper stops before any native function receives a null object; any nonzero value is
    /// returned unchanged.
    /// </summary>
    private static IntPtr CheckDownCast(IntPtr ptr) {
      if (ptr == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return ptr;
    }

    /// <summary>
    /// The downcast is repeated on every call rather than cached: if m_instance does not point at
    /// an object of this native type, it yields zero and the caller gets an ApplicationException.
    /// </summary>
    private IntPtr GetNativeInstance() {
      return CheckDownCast(vtkQuadricLODActor.vtkQuadricLODActor_SafeDownCast_2(m_instance));
    }

    public new string GetClassName() {
      IntPtr ptr0;
      {
        unsafe {
          ptr0 = vtkQuadricLODActor.vtkQuadricLODActor_GetClassName_0(GetNativeInstance());
        }
      }

      // Copies the native string into a managed string using ANSI decoding; a zero pointer yields
      // null.
      return Marshal.PtrToStringAnsi(ptr0);
    }

    public new vtkQuadricLODActor NewInstance() {
      IntPtr ptr0;
      vtkQuadricLODActor ret1;
      unsafe {
        ptr0 = vtkQuadricLODActor.vtkQuadricLODActor_NewInstance_1(GetNativeInstance());
      }

      ret1 = new vtkQuadricLODActor(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// A zero argument pointer throws; a native downcast that does not match returns null. A null o throws NullReferenceException
    /// before any native call.
    /// </summary>
    public static new vtkQuadricLODActor SafeDownCast(vtkObject o) {
      IntPtr ptr0;
      vtkQuadricLODActor ret1;
      {
        unsafe {
          ptr0 = vtkQuadricLODActor.vtkQuadricLODActor_SafeDownCast_2(CheckDownCast(o.GetNativePointer()));
        }
      }

      ret1 = ptr0 == IntPtr.Zero ? null : new vtkQuadricLODActor(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// Each of the eight SetDataConfigurationTo methods is a single argument-free native call; the
    /// managed side keeps no record of which was chosen, so the current setting lives only in the
    /// native object.
    /// </summary>
    public void SetDataConfigurationToUnknown() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToUnknown_3(GetNativeInstance());
      }
    }

    public void SetDataConfigurationToXLine() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToXLine_4(GetNativeInstance());
      }
    }

    public void SetDataConfigurationToYLine() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToYLine_5(GetNativeInstance());
      }
    }

    public void SetDataConfigurationToZLine() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToZLine_6(GetNativeInstance());
      }
    }

    public void SetDataConfigurationToXYPlane() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToXYPlane_7(GetNativeInstance());
      }
    }

    public void SetDataConfigurationToYZPlane() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToYZPlane_8(GetNativeInstance());
      }
    }

    public void SetDataConfigurationToXZPlane() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToXZPlane_9(GetNativeInstance());
      }
    }

    public void SetDataConfigurationToXYZVolume() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetDataConfigurationToXYZVolume_10(GetNativeInstance());
      }
    }

    /// <summary>
    /// A null lodFilter throws NullReferenceException and a filter holding a zero pointer throws
    /// ApplicationException; both happen before this actor's own pointer is resolved, so nothing
    /// reaches native code.
    /// </summary>
    public void SetLODFilter(vtkQuadricClustering lodFilter) {
      unsafe {
        IntPtr filter = CheckDownCast(lodFilter.GetNativePointer());
        vtkQuadricLODActor.vtkQuadricLODActor_SetLODFilter_11(GetNativeInstance(), filter);
      }
    }

    /// <summary>
    /// Like the data configuration setters, the two prop-type setters select a mode purely on the
    /// native side.
    /// </summary>
    public void SetPropTypeToFollower() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetPropTypeToFollower_12(GetNativeInstance());
      }
    }

    public void SetPropTypeToActor() {
      unsafe {
        vtkQuadricLODActor.vtkQuadricLODActor_SetPropTypeToActor_13(GetNativeInstance());
      }
    }

    public void SetCamera(vtkCamera arg0) {
      unsafe {
        IntPtr camera = CheckDownCast(arg0.GetNativePointer());
        vtkQuadricLODActor.vtkQuadricLODActor_SetCamera_14(GetNativeInstance(), camera);
      }
    }

    /// <summary>
    /// If the native New call or SetNativePointer throws, the partly built wrapper is disposed
    /// through the base, and throw rethrows the same exception with its stack intact, so the caller
    /// never receives the object.
    /// </summary>
    public vtkQuadricLODActor() : base(false) {
      try {
        {
          unsafe {
            IntPtr ptr = vtkQuadricLODActor.vtkQuadricLODActor_New_15();
            SetNativePointer(ptr);
          }
        }
      }
      catch (Exception) {
        base.Dispose(true);
        throw;
      }
    }

    public vtkQuadricLODActor(bool donothing) : base(donothing) {
    }

    public vtkQuadricLODActor(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Both branches pass the same flag on to base.Dispose, so disposing and finalizing follow the
    /// base class path unchanged.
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
