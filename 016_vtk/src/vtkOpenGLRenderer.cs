/*
 * Managed wrapper that forwards to a native object through the IntPtr in m_instance. Besides
 * class-name, clone and downcast calls, it adds light clearing and a depth-peeling layer query.
 * Each instance call first narrows the pointer with the class-specific downcast and throws
 * ApplicationException if the result is zero.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLRenderer : vtkRenderer
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLRendererClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLRenderer NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLRendererClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLRendererClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLRenderer(retVal, false));
  }

  public static vtkOpenGLRenderer SafeDownCast(vtkObject o)
  {
    // o.GetNativePointer() is called before any check, so passing null throws
    // NullReferenceException rather than ApplicationException.
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLRendererClass.SafeDownCast(oSP);
    retVal = sp;
    return (new vtkOpenGLRenderer(retVal, false));
  }



  /// <summary>
  /// Returns nothing. The native call's effect is the only result, and it runs only after the
  /// downcast check passes.
  /// </summary>
  public void ClearLights()
  {
    IntPtr mthisp = vtkOpenGLRendererClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkOpenGLRendererClass.ClearLights(mthisp);
  }

  public int GetDepthPeelingHigherLayer()
  {
    IntPtr mthisp = vtkOpenGLRendererClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The native int is returned as is, with no range check on the managed side.
    int ret = vtkOpenGLRendererClass.GetDepthPeelingHigherLayer(mthisp);
    return ret;
  }




  public vtkOpenGLRenderer() : base(false)
  {
    bool memOwn = false;
    try
    {
      // The native object is created first. memOwn turns true only once SetNativePointer has
      // stored it.
      IntPtr tempClassPointer = vtkOpenGLRendererClass.__New_C_vtkOpenGLRenderer();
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



  public vtkOpenGLRenderer(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLRenderer(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  private void MemberDispose()
  {
  }

  /// <summary>
  /// Base disposal is in finally, so it always follows the member hook, even if the hook throws.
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
