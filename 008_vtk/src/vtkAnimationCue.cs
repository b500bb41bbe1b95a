/*
 * Wraps a native animation cue in a managed class. Every instance method reads m_instance, passes
 * it through Module1.xp, and throws ApplicationException if that yields zero before making one
 * further Module1 call. The two time-mode setters take no arguments, each calling its own Module1
 * function. Construction and disposal follow the same pattern as the other wrappers: a pointer
 * from Module1.xt or an adopted pointer, with cleanup deferred to vtkObject.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

unsafe public class vtkAnimationCue : vtk.vtkObject
{
  #region Methods

  public new string GetClassName()
  {
    global::vtkAnimationCue* native;
    sbyte* retTemp;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xp((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = Module1.wg((global::vtkObjectBase*) native);

    return Marshal.PtrToStringAnsi((IntPtr)retTemp);
  }

  public new vtkAnimationCue NewInstance()
  {
    global::vtkAnimationCue* native;
    IntPtr retTemp;
    vtkAnimationCue ret;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xp((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = (IntPtr) Module1.xq(native);
    ret = new vtkAnimationCue(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// The pointer from o must pass Module1.xc or an ApplicationException is thrown. The pointer from
  /// Module1.xp is then wrapped directly, so once the first check passes the method returns a new
  /// object and never null.
  /// </summary>
  public static vtkAnimationCue SafeDownCast(vtkObject o)
  {
    global::vtkObject* native_o;
    global::vtkAnimationCue* native;
    IntPtr retTemp;
    vtkAnimationCue ret;
    
    IntPtr native_o_this = o.GetNativePointer();

    native_o = Module1.xc((global::vtkObjectBase*) native_o_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_o)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    native = Module1.xp((global::vtkObjectBase*) native_o);

    retTemp = (IntPtr) native;
    ret = new vtkAnimationCue(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// SetTimeModeToRelative and SetTimeModeToNormalized differ only in the Module1 function they
  /// call, xr versus xs.
  /// </summary>
  public void SetTimeModeToRelative()
  {
    global::vtkAnimationCue* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xp((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xr(native);
  }

  public void SetTimeModeToNormalized()
  {
    global::vtkAnimationCue* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xp((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xs(native);
  }
  #endregion

  #region Constructors and Destructors

  /// <summary>
  /// Uses the same _cleanup pattern as the other constructors: the wrapper is disposed in finally
  /// unless both Module1.xt and SetNativePointer complete.
  /// </summary>
  public vtkAnimationCue()
  : base(false)
  {
    bool _cleanup = false;
    try
    {
      IntPtr native = (IntPtr) Module1.xt();
      SetNativePointer(native);
      _cleanup = true;
    }
    finally
    {
      if (!_cleanup)
      {
        base.Dispose(true);
      }
    }
  }
  
  public vtkAnimationCue(
    [MarshalAs(UnmanagedType.U1)] bool donothing)
  : base(donothing)
  {
  }

  public vtkAnimationCue(IntPtr native,
  [MarshalAs(UnmanagedType.U1)] bool bConst)
  : base(native, bConst)
  {
  }

  #endregion
private void ReleaseManagedResources() {
  }

  /// <summary>
  /// base.Dispose(true) runs in finally, so base cleanup still happens if ReleaseManagedResources
  /// throws.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    if (disposing) {
        try {
            ReleaseManagedResources();
        } finally {
            base.Dispose(true);
        }
    } else {
        base.Dispose(false);
    }
  }

}
}
