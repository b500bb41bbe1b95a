/*
 * Managed wrapper over a native object addressed by the IntPtr in m_instance. The parameterless
 * constructor creates the native object and stores its pointer, while the IntPtr constructor
 * adopts an existing one. After that, each method downcasts the pointer, rejects zero with
 * ApplicationException and calls the matching native function.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;


public class vtkOpenGLPolyDataMapper : vtkPolyDataMapper
{
  public string GetClassName()
  {
    IntPtr stringReturn;
    IntPtr mthisp = vtkOpenGLPolyDataMapperClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The name comes from the generic object-base entry point, called with the already narrowed
    // pointer.
    IntPtr sp = vtkObjectBaseClass.GetClassName(mthisp);
    stringReturn = sp;
    return (Marshal.PtrToStringAnsi(stringReturn));
  }

  public vtkOpenGLPolyDataMapper NewInstance()
  {
    IntPtr retVal;
    IntPtr mthisp = vtkOpenGLPolyDataMapperClass.SafeDownCast(this.m_instance);
    if (IntPtr.Zero ==  mthisp)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr sp = vtkOpenGLPolyDataMapperClass.NewInstance(mthisp);
    retVal = sp;
    return (new vtkOpenGLPolyDataMapper(retVal, false));
  }

  public static vtkOpenGLPolyDataMapper SafeDownCast(vtkObject o)
  {
    // The first downcast goes to the generic object type. A zero there throws before the
    // class-specific cast is tried.
    IntPtr oSP = vtkObjectClass.SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero ==  oSP)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr retVal;
    IntPtr sp = vtkOpenGLPolyDataMapperClass.SafeDownCast(oSP);
    retVal = sp;
    return (new vtkOpenGLPolyDataMapper(retVal, false));
  }





  public vtkOpenGLPolyDataMapper() : base(false)
  {
    bool memOwn = false;
    try
    {
      IntPtr tempClassPointer = vtkOpenGLPolyDataMapperClass.__New_C_vtkOpenGLPolyDataMapper();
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



  public vtkOpenGLPolyDataMapper(bool donothing) : base(donothing)
  {
  }

  public vtkOpenGLPolyDataMapper(IntPtr native, bool bConst) : base(native, bConst)
  {
  }



  /// <summary>
  /// The class declares no fields of its own, so there is nothing for this hook to release.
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
