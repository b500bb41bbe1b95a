/*
 * Binds a managed object to a native instance whose pointer lives in m_instance, forwarding
 * class-name lookup, cloning and downcasting to static native functions. Instance methods share
 * one pattern: narrow the pointer, throw ApplicationException on zero, call native, then turn the
 * result into a string or a new wrapper.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLPolyDataMapper2D : vtkPolyDataMapper2D
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLPolyDataMapper2DClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLPolyDataMapper2D NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLPolyDataMapper2DClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The native NewInstance receives this object's narrowed pointer, and its result is wrapped
    // rather than returned raw.
    IntPtr sp = vtkOpenGLPolyDataMapper2DClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLPolyDataMapper2D(retVal, false));
  }

  public static vtkOpenGLPolyDataMapper2D SafeDownCast(vtkObject o)
  {
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLPolyDataMapper2DClass.SafeDownCast(oSP);
    retVal = sp;
    return (new vtkOpenGLPolyDataMapper2D(retVal, false));
  }





  public vtkOpenGLPolyDataMapper2D() : base(false)
  {
    bool memOwn = false;
    try
    {
      // The native object is created before SetNativePointer stores it. If that store throws, the
      // finally block runs base.Dispose(true).
      IntPtr tempClassPointer = vtkOpenGLPolyDataMapper2DClass.__New_C_vtkOpenGLPolyDataMapper2D();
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



  public vtkOpenGLPolyDataMapper2D(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLPolyDataMapper2D(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  private void MemberDispose()
  {
  }

  /// <summary>
  /// When disposing is false, only the base is told and the member hook is not run.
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
