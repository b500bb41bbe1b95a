/*
 * Wraps a native object behind the IntPtr in m_instance and forwards calls to it through static
 * native entry points. Each instance method first narrows that pointer with the class-specific
 * SafeDownCast and throws ApplicationException on a zero result before calling native code.
 * Returned pointers come back wrapped in a new managed object.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLLightingPainter : vtkLightingPainter
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLLightingPainterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    // PtrToStringAnsi copies the bytes up to the first null into a new managed string.
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLLightingPainter NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLLightingPainterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLLightingPainterClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLLightingPainter(retVal, false));
  }

  public static vtkOpenGLLightingPainter SafeDownCast(vtkObject o)
  {
    // o is dereferenced here, so a null argument fails with NullReferenceException before any
    // native call.
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLLightingPainterClass.SafeDownCast(oSP);
    retVal = sp;
    return (new vtkOpenGLLightingPainter(retVal, false));
  }





  public vtkOpenGLLightingPainter() : base(false)
  {
    // memOwn becomes true only after SetNativePointer returns. If either call throws, the finally
    // block disposes the half-built wrapper, and the exception still propagates.
    bool memOwn = false;
    try
    {
      IntPtr tempClassPointer = vtkOpenGLLightingPainterClass.__New_C_vtkOpenGLLightingPainter();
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



  public vtkOpenGLLightingPainter(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLLightingPainter(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  private void MemberDispose()
  {
  }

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
