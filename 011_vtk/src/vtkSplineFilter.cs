using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
  /// <summary>
  /// vtkSplineFilter - generate uniformly subdivided polylines from a set of input polylines
  /// </summary>
  public class vtkSplineFilter : vtkPolyDataAlgorithm
  {
    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe string GetClassName()
    {
      // Each member re-derives its typed pointer from m_instance and throws ApplicationException
      // when that pointer is null, so no native call is ever made through a null pointer.
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        // PtrToStringAnsi copies the characters into a managed string, so the native buffer is
        // neither kept nor freed here. A null pointer gives back null rather than an exception.
        sbyte *sp = (sbyte *) Module1.qj((global::vtkObjectBase *) tp); 
        IntPtr p =(IntPtr) sp;
        return Marshal.PtrToStringAnsi(p);
      }
    }

    ///<summary>
    ///Native object creation
    ///</summary>
    public unsafe vtkSplineFilter NewInstance()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");

      // The returned pointer gets its own wrapper; this wrapper and its native object are left
      // unchanged.
      global::vtkSplineFilter *sp = (global::vtkSplineFilter *) Module1.byv(tp);
      IntPtr p =(IntPtr) sp;
      vtkSplineFilter q = new vtkSplineFilter(p, false);
      return q;
    }

    ///<summary>
    ///Native Static downcast object creation
    ///</summary>
    public static unsafe vtkSplineFilter SafeDownCast(vtkObject o)
    {
      // A null o throws NullReferenceException at this line, before any native call is made.
      global::vtkObject *tp = (global::vtkObject *) Module1.py((global::vtkObjectBase *) o.GetNativePointer().ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      
      global::vtkSplineFilter *sp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) tp);
      // Only the first step is checked; this pointer is wrapped as it comes back.
      IntPtr p =(IntPtr) sp;
      vtkSplineFilter q = new vtkSplineFilter(p, false);
      return q;
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetSubdivideToSpecified()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      // The mode setters pass no value, so the chosen mode is held only on the native object. The
      // matching AsString getter reads it back.
      Module1.byw(tp);
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetSubdivideToLength()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      Module1.byx(tp);
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe string GetSubdivideAsString()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        // As in GetClassName, the text is copied, and a null pointer comes back as null.
        sbyte *sp = (sbyte *) Module1.bze(tp); 
        IntPtr p =(IntPtr) sp;
        return Marshal.PtrToStringAnsi(p);
      }
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetGenerateTCoordsToOff()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      Module1.byy(tp);
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetGenerateTCoordsToNormalizedLength()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      Module1.byz(tp);
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetGenerateTCoordsToUseLength()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      Module1.bza(tp);
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetGenerateTCoordsToUseScalars()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      Module1.bzb(tp);
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe string GetGenerateTCoordsAsString()
    {
      global::vtkSplineFilter *tp = (global::vtkSplineFilter *) Module1.byu((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        sbyte *sp = (sbyte *) Module1.bzf(tp); 
        IntPtr p =(IntPtr) sp;
        return Marshal.PtrToStringAnsi(p);
      }
    }

    ///<summary>
    ///Constructor called form C#
    ///</summary>
    public unsafe vtkSplineFilter() : base(false)
    {
      // This flag turns true only after the native pointer is stored. If the native call or
      // SetNativePointer throws, the finally block disposes the half-built wrapper and the
      // exception still propagates.
      bool createdInstance = false;
      
      try
      {
        IntPtr p = (IntPtr) Module1.bzd();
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
    public vtkSplineFilter(bool donothing) : base(donothing)
    {
    }

    ///<summary>
    ///Constructor aimed at preventing creation of an additional instance of the native object
    ///</summary>
    public vtkSplineFilter(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Wrapper-level cleanup. This class holds nothing of its own, so all release is left to the
    /// base Dispose.
    /// </summary>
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
	  // The finally block makes base.Dispose(true) run even if the wrapper cleanup throws. On the
	  // finalizer path (disposing false), only the base is called.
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
