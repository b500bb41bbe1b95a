/*
 * Wraps a native animation scene that extends the cue wrapper. Each method reads m_instance and
 * passes it through Module1.xu, throwing ApplicationException on a zero result. AddCue and
 * RemoveCue also pass the argument's pointer through Module1.xp, the same function vtkAnimationCue
 * uses for its own guard, before forwarding both pointers to one Module1 call. The remaining
 * methods forward this pointer alone, with a double for SetAnimationTime.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

/// <summary>
/// Because the class derives from vtkAnimationCue, a scene object can itself be passed to AddCue or
/// RemoveCue.
/// </summary>
unsafe public class vtkAnimationScene : vtk.vtkAnimationCue
{
  #region Methods

  /// <summary>
  /// The `new` modifier hides the inherited version; code calling through a vtkAnimationCue
  /// reference reaches the base method, not this one.
  /// </summary>
  public new string GetClassName()
  {
    global::vtkAnimationScene* native;
    sbyte* retTemp;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = Module1.wg((global::vtkObjectBase*) native);

    return Marshal.PtrToStringAnsi((IntPtr)retTemp);
  }

  public new vtkAnimationScene NewInstance()
  {
    global::vtkAnimationScene* native;
    IntPtr retTemp;
    vtkAnimationScene ret;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = (IntPtr) Module1.xv(native);
    ret = new vtkAnimationScene(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// Declared static new, so it hides vtkAnimationCue.SafeDownCast. As in the base class, a zero
  /// from Module1.xu is still wrapped, and the method does not return null.
  /// </summary>
  public static new vtkAnimationScene SafeDownCast(vtkObject o)
  {
    global::vtkObject* native_o;
    global::vtkAnimationScene* native;
    IntPtr retTemp;
    vtkAnimationScene ret;
    
    IntPtr native_o_this = o.GetNativePointer();

    native_o = Module1.xc((global::vtkObjectBase*) native_o_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_o)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    native = Module1.xu((global::vtkObjectBase*) native_o);

    retTemp = (IntPtr) native;
    ret = new vtkAnimationScene(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// SetModeToSequence and SetModeToRealTime take no arguments and differ only in calling
  /// Module1.xw versus Module1.xx.
  /// </summary>
  public void SetModeToSequence()
  {
    global::vtkAnimationScene* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xw(native);
  }

  public void SetModeToRealTime()
  {
    global::vtkAnimationScene* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xx(native);
  }

  /// <summary>
  /// The cue is checked before this object. If the cue's pointer fails Module1.xp, the exception is
  /// thrown before m_instance is read, and Module1.ya is never reached. cue must not be null, since
  /// GetNativePointer is called on it directly.
  /// </summary>
  public void AddCue(vtk.vtkAnimationCue cue)
  {
    global::vtkAnimationScene* native;
    global::vtkAnimationCue* native_cue;
    
    IntPtr native_cue_this = cue.GetNativePointer();

    native_cue = Module1.xp((global::vtkObjectBase*) native_cue_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_cue)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.ya(native, native_cue);
  }

  /// <summary>
  /// Same check order as AddCue: first the cue, then this object, then Module1.yb with both
  /// pointers.
  /// </summary>
  public void RemoveCue(vtk.vtkAnimationCue cue)
  {
    global::vtkAnimationScene* native;
    global::vtkAnimationCue* native_cue;
    
    IntPtr native_cue_this = cue.GetNativePointer();

    native_cue = Module1.xp((global::vtkObjectBase*) native_cue_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_cue)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.yb(native, native_cue);
  }

  /// <summary>
  /// Forwards only this object's pointer to Module1.yc; unlike RemoveCue, it takes no cue argument
  /// to check.
  /// </summary>
  public void RemoveAllCues()
  {
    global::vtkAnimationScene* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.yc(native);
  }

  /// <summary>
  /// Returns the count straight from Module1.yd.
  /// </summary>
  public Int32 GetNumberOfCues()
  {
    global::vtkAnimationScene* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.yd(native);
  }

  public void Stop()
  {
    global::vtkAnimationScene* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.ye(native);
  }

  /// <summary>
  /// time goes to Module1.yf unchanged, with no range check in managed code.
  /// </summary>
  public void SetAnimationTime(double time)
  {
    global::vtkAnimationScene* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.yf(native, time);
  }

  /// <summary>
  /// Returns the int from Module1.xy as is, rather than converting it to bool.
  /// </summary>
  public int IsInPlay()
  {
    global::vtkAnimationScene* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xu((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.xy(native);
  }
  #endregion

  #region Constructors and Destructors

  /// <summary>
  /// _cleanup stays false unless both Module1.xz and SetNativePointer succeed; otherwise the
  /// finally block disposes the half-built wrapper.
  /// </summary>
  public vtkAnimationScene()
  : base(false)
  {
    bool _cleanup = false;
    try
    {
      IntPtr native = (IntPtr) Module1.xz();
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
  
  public vtkAnimationScene(
    [MarshalAs(UnmanagedType.U1)] bool donothing)
  : base(donothing)
  {
  }

  public vtkAnimationScene(IntPtr native,
  [MarshalAs(UnmanagedType.U1)] bool bConst)
  : base(native, bConst)
  {
  }

  #endregion
private void ReleaseManagedResources() {
  }

  /// <summary>
  /// base.Dispose(true) sits in finally, so base cleanup still runs if ReleaseManagedResources
  /// throws; the false path skips managed cleanup.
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
