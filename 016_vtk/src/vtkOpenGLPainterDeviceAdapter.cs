/*
 * Managed wrapper that holds a native object pointer in m_instance and reaches it only through
 * static native entry points. Every instance call first checks the class-specific downcast for
 * zero and throws ApplicationException. A wrapper whose pointer is of the wrong native type
 * therefore fails before any native work.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLPainterDeviceAdapter : vtkPainterDeviceAdapter
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLPainterDeviceAdapterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLPainterDeviceAdapter NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLPainterDeviceAdapterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLPainterDeviceAdapterClass.NewInstance(mthisp);
    retVal = sp;
    // Each call returns a separate managed wrapper, built with the false flag, around the newly
    // created native pointer.
    return (new vtkOpenGLPainterDeviceAdapter(retVal, false));
  }

  public static vtkOpenGLPainterDeviceAdapter SafeDownCast(vtkObject o)
  {
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLPainterDeviceAdapterClass.SafeDownCast(oSP);
    retVal = sp;
    return (new vtkOpenGLPainterDeviceAdapter(retVal, false));
  }





  public vtkOpenGLPainterDeviceAdapter() : base(false)
  {
    bool memOwn = false;
    try
    {
      IntPtr tempClassPointer = vtkOpenGLPainterDeviceAdapterClass.__New_C_vtkOpenGLPainterDeviceAdapter();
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
  /// Passes the flag straight to the base and creates no native object, unlike the parameterless
  /// constructor.
  /// </summary>
  public vtkOpenGLPainterDeviceAdapter(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLPainterDeviceAdapter(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  private void MemberDispose()
  {
  }

  /// <summary>
  /// With disposing true, the member hook runs first and base.Dispose(true) sits in finally, so
  /// base cleanup still runs if the hook throws. A false call skips the hook.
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
