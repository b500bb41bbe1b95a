using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
  /// <summary>
  /// vtkStreamPoints - generate points along stream
  /// </summary>
  public class vtkStreamPoints : vtkStreamer
  {
    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe string GetClassName()
    {
      // This call throws ApplicationException when the typed pointer is null. The class name is
      // then copied into a managed string, and a null pointer yields null.
      global::vtkStreamPoints *tp = (global::vtkStreamPoints *) Module1.cao((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        sbyte *sp = (sbyte *) Module1.qj((global::vtkObjectBase *) tp); 
        IntPtr p =(IntPtr) sp;
        return Marshal.PtrToStringAnsi(p);
      }
    }

    ///<summary>
    ///Native object creation
    ///</summary>
    public unsafe vtkStreamPoints NewInstance()
    {
      global::vtkStreamPoints *tp = (global::vtkStreamPoints *) Module1.cao((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");

      // The result gets a wrapper separate from this one.
      global::vtkStreamPoints *sp = (global::vtkStreamPoints *) Module1.cap(tp);
      IntPtr p =(IntPtr) sp;
      vtkStreamPoints q = new vtkStreamPoints(p, false);
      return q;
    }

    ///<summary>
    ///Native Static downcast object creation
    ///</summary>
    public static unsafe vtkStreamPoints SafeDownCast(vtkObject o)
    {
      // A null o throws NullReferenceException here.
      global::vtkObject *tp = (global::vtkObject *) Module1.py((global::vtkObjectBase *) o.GetNativePointer().ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      
      global::vtkStreamPoints *sp = (global::vtkStreamPoints *) Module1.cao((global::vtkObjectBase *) tp);
      IntPtr p =(IntPtr) sp;
      vtkStreamPoints q = new vtkStreamPoints(p, false);
      return q;
    }

    ///<summary>
    ///Constructor called form C#
    ///</summary>
    public unsafe vtkStreamPoints() : base(false)
    {
      bool createdInstance = false;
      
      try
      {
        // createdInstance turns true only after SetNativePointer succeeds. On any exception before
        // that, the finally block disposes the partly built wrapper and lets the exception
        // propagate.
        IntPtr p = (IntPtr) Module1.caq();
	SetNativePointer(p);
        createdInstance = true;
      }
      finally
      {
        if (createdInstance == false)
	  Dispose(true);
      }
    }

    ///<summary>
    ///Constructor aimed at preventing creation of an additional instance of the native object
    ///</summary>
    public vtkStreamPoints(bool donothing) : base(donothing)
    {
    }

    ///<summary>
    ///Constructor aimed at preventing creation of an additional instance of the native object
    ///</summary>
    public vtkStreamPoints(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void DisposeWrapper()
    {
    }

    ///<summary>
    ///Standard dispose method from IDisposable interface
    ///</summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      { 
	  // The finally block guarantees that base.Dispose(true) runs even if DisposeWrapper throws.
	  try
	  {
	    DisposeWrapper();
	  }
          finally
	  {
             base.Dispose(true);
          }
      }
      else
         base.Dispose(false);
    }
  }
}
