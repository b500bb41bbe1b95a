/*
 * Wraps a native object held through m_instance and exposes native queries for buffer identifiers,
 * a multisample limit not tied to any instance, and two helper objects. Instance methods narrow
 * the pointer with the class-specific downcast, throw ApplicationException on zero and then call
 * native code. The two static methods skip that step because they act on no instance. Helper
 * objects come back as new managed wrappers on each call.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLRenderWindow : vtkRenderWindow
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    // The native characters are copied into a managed string, so the result does not depend on the
    // native buffer afterwards.
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLRenderWindow NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLRenderWindowClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLRenderWindow(retVal, false));
  }

  /// <summary>
  /// Static, so no instance pointer or downcast is involved. The value is passed to native code
  /// without any managed-side check.
  /// </summary>
  public static void SetGlobalMaximumNumberOfMultiSamples(int val)
  {
    vtkOpenGLRenderWindowClass.SetGlobalMaximumNumberOfMultiSamples(val);
  }

  /// <summary>
  /// Static counterpart of the setter above. It also needs no instance.
  /// </summary>
  public static int GetGlobalMaximumNumberOfMultiSamples()
  {
    int ret = vtkOpenGLRenderWindowClass.GetGlobalMaximumNumberOfMultiSamples();
    return ret;
  }

  /// <summary>
  /// The six buffer getters below share one pattern: validate the narrowed pointer, then return the
  /// native unsigned value unchanged.
  /// </summary>
  public uint GetBackLeftBuffer()
  {
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    uint ret = vtkOpenGLRenderWindowClass.GetBackLeftBuffer(mthisp);
    return ret;
  }

  public uint GetBackRightBuffer()
  {
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    uint ret = vtkOpenGLRenderWindowClass.GetBackRightBuffer(mthisp);
    return ret;
  }

  public uint GetFrontLeftBuffer()
  {
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    uint ret = vtkOpenGLRenderWindowClass.GetFrontLeftBuffer(mthisp);
    return ret;
  }

  public uint GetFrontRightBuffer()
  {
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    uint ret = vtkOpenGLRenderWindowClass.GetFrontRightBuffer(mthisp);
    return ret;
  }

  public uint GetBackBuffer()
  {
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    uint ret = vtkOpenGLRenderWindowClass.GetBackBuffer(mthisp);
    return ret;
  }

  public uint GetFrontBuffer()
  {
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    uint ret = vtkOpenGLRenderWindowClass.GetFrontBuffer(mthisp);
    return ret;
  }

  /// <summary>
  /// Every call builds a new managed wrapper with the false flag around the returned pointer, so
  /// repeated calls yield distinct wrapper objects.
  /// </summary>
  public vtkOpenGLExtensionManager GetExtensionManager()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLRenderWindowClass.GetExtensionManager(mthisp);
    retVal = sp;
    return (new vtkOpenGLExtensionManager(retVal, false));
  }

  /// <summary>
  /// Same shape as GetExtensionManager: the returned native pointer is wrapped in a fresh managed
  /// object on each call.
  /// </summary>
  public vtkOpenGLHardwareSupport GetHardwareSupport()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLRenderWindowClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLRenderWindowClass.GetHardwareSupport(mthisp);
    retVal = sp;
    return (new vtkOpenGLHardwareSupport(retVal, false));
  }





  public vtkOpenGLRenderWindow() : base(false)
  {
    // memOwn guards the finally block. It is set only once the native pointer is stored, so a
    // throw from creation or SetNativePointer leads to base.Dispose(true) before the exception
    // leaves the constructor.
    bool memOwn = false;
    try
    {
      IntPtr tempClassPointer = vtkOpenGLRenderWindowClass.__New_C_vtkOpenGLRenderWindow();
      SetNativePointer(tempClassPointer);
      memOwn = true;
    }
    finally
      {
	if(!memOwn)
	  {
	    base.Dispose(true);
	  }
      }
  }



  /// <summary>
  /// Forwards the flag to the base only. No native object is created here.
  /// </summary>
  public vtkOpenGLRenderWindow(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLRenderWindow(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  private void MemberDispose()
  {
  }

  /// <summary>
  /// Disposing true runs the empty member hook, then base.Dispose(true) in finally. Disposing false
  /// only calls base.Dispose(false).
  /// </summary>
  protected override void Dispose(bool disposing)
  {
    if (disposing)
      {
	try 
	  {
	    MemberDispose();
	  }
	finally
	  {
            base.Dispose(true);
	  }
      }
    else
      {
        base.Dispose(false);
      }
  }



};

} // namespace vtk
