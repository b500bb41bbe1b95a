/*
 * Wraps a native object through the IntPtr in m_instance and forwards class-name lookup, cloning
 * and downcasting to static native functions. The parameterless constructor creates and stores a
 * native object, and the other two constructors defer to the base. Disposal ends in the base
 * whatever the member hook does.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLScalarsToColorsPainter : vtkScalarsToColorsPainter
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLScalarsToColorsPainterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    // PtrToStringAnsi returns a managed copy, so the native name buffer is not held after this
    // returns.
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLScalarsToColorsPainter NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLScalarsToColorsPainterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLScalarsToColorsPainterClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLScalarsToColorsPainter(retVal, false));
  }

  public static vtkOpenGLScalarsToColorsPainter SafeDownCast(vtkObject o)
  {
    // A zero from the generic vtkObject downcast stops here with ApplicationException.
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLScalarsToColorsPainterClass.SafeDownCast(oSP);
    retVal = sp;
    return (new vtkOpenGLScalarsToColorsPainter(retVal, false));
  }





  public vtkOpenGLScalarsToColorsPainter() : base(false)
  {
    bool memOwn = false;
    try
    {
      IntPtr tempClassPointer = vtkOpenGLScalarsToColorsPainterClass.__New_C_vtkOpenGLScalarsToColorsPainter();
      SetNativePointer(tempClassPointer);
      memOwn = true;
    }
    finally
      {
	// Reached only when creation or SetNativePointer threw, since memOwn is still false. The base
	// disposal then runs before the exception propagates.
	if(!memOwn)
	  {
	    base.Dispose(true);
	  }
      }
  }



  public vtkOpenGLScalarsToColorsPainter(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLScalarsToColorsPainter(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  /// <summary>
  /// Empty because the class declares no fields of its own.
  /// </summary>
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
