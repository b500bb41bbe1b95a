/*
 * Managed front for a native object addressed by m_instance, exposing only class-name lookup,
 * cloning and downcasting plus construction and disposal. Calls go through static native entry
 * points after the pointer is narrowed to this class and tested against zero. ApplicationException
 * is thrown on failure.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLRepresentationPainter : vtkRepresentationPainter
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLRepresentationPainterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    // The returned IntPtr is read as a null-terminated ANSI string and copied into managed memory.
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLRepresentationPainter NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLRepresentationPainterClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLRepresentationPainterClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLRepresentationPainter(retVal, false));
  }

  public static vtkOpenGLRepresentationPainter SafeDownCast(vtkObject o)
  {
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLRepresentationPainterClass.SafeDownCast(oSP);
    retVal = sp;
    // The class-specific downcast result is wrapped with the false flag, the same way NewInstance
    // wraps its result.
    return (new vtkOpenGLRepresentationPainter(retVal, false));
  }





  public vtkOpenGLRepresentationPainter() : base(false)
  {
    bool memOwn = false;
    try
    {
      IntPtr tempClassPointer = vtkOpenGLRepresentationPainterClass.__New_C_vtkOpenGLRepresentationPainter();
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
  /// Creates no native object. The flag is passed to the base unchanged.
  /// </summary>
  public vtkOpenGLRepresentationPainter(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLRepresentationPainter(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  private void MemberDispose()
  {
  }

  /// <summary>
  /// MemberDispose has nothing to free, so disposal reduces to the base call with the same
  /// disposing value.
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
