/*
 * Managed wrapper around a native object referenced through m_instance. Each method validates a
 * class-specific downcast of that pointer and throws ApplicationException on zero before calling
 * native code. Construction either creates a fresh native object or adopts a supplied pointer, and
 * disposal runs an empty member hook before handing off to the base.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLProperty : vtkProperty
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    // The downcast is repeated on every call rather than cached, so each call re-checks the native
    // type.
    IntPtr mthisp = vtkOpenGLPropertyClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLProperty NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLPropertyClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLPropertyClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLProperty(retVal, false));
  }

  public static vtkOpenGLProperty SafeDownCast(vtkObject o)
  {
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLPropertyClass.SafeDownCast(oSP);
    retVal = sp;
    return (new vtkOpenGLProperty(retVal, false));
  }





  public vtkOpenGLProperty() : base(false)
  {
    bool memOwn = false;
    try
    {
      IntPtr tempClassPointer = vtkOpenGLPropertyClass.__New_C_vtkOpenGLProperty();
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



  public vtkOpenGLProperty(bool donothing) : base(donothing)
  {
  }

  /// <summary>
  /// Adopts an existing native pointer without creating one. bConst is forwarded to the base
  /// unchanged.
  /// </summary>
  public vtkOpenGLProperty(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  private void MemberDispose()
  {
  }

  protected override void Dispose(bool disposing)
  {
    // Base cleanup sits in finally, so it runs even if the member hook throws.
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
