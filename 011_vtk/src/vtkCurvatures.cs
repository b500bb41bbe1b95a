/*
 * Exposes a native curvature filter as a vtkPolyDataAlgorithm subclass whose methods each forward
 * to a Module1 function through the pointer held in m_instance. Apart from the static
 * SafeDownCast, every method re-casts that pointer to the native filter type and throws
 * ApplicationException when the cast yields null. The four SetCurvatureTypeTo methods take no
 * arguments, so the chosen mode is held on the native side and not in this class. Construction
 * creates the native object and stores its pointer, disposing the base if that step throws.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{

public class vtkCurvatures : vtkPolyDataAlgorithm
{
  //
  // GetClassName Method 
  //
  public unsafe  string GetClassName()
  {
    // The downcast is repeated on every call; the wrapper keeps no pointer of its own beyond
    // m_instance.
    global::vtkCurvatures* mthis = global::Module1.vtkCurvatures_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    sbyte* tempout0 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthis);
    IntPtr retVal0 = new IntPtr(tempout0);
    // PtrToStringAnsi copies the returned text into a managed string; a zero pointer gives null.
    return Marshal.PtrToStringAnsi(retVal0);
  }

  //
  // NewInstance Method 
  //
  public unsafe  vtkCurvatures NewInstance()
  {
    global::vtkCurvatures* mthis = global::Module1.vtkCurvatures_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkCurvatures* tempout1 = global::Module1.vtkCurvatures_NewInstance(mthis);
    IntPtr retVal1 = new IntPtr(tempout1);
    // The returned pointer is wrapped with bConst false in a new instance on each call.
    return new vtkCurvatures(retVal1, false);
  }

  //
  // SafeDownCast Method 
  //
  public static unsafe  vtkCurvatures SafeDownCast(vtkObject o)
  {
    global::vtkObject* tempo;

    // GetNativePointer is called on o directly, so a null argument raises NullReferenceException
    // rather than ApplicationException.
    System.IntPtr optr = o.GetNativePointer();
    tempo = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)optr.ToPointer());
    if (tempo == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Only the first, general cast is checked for null before this second cast to the curvature
    // type.
    global::vtkCurvatures* tempout2 = global::Module1.vtkCurvatures_SafeDownCast((global::vtkObjectBase*)tempo);
    System.IntPtr retVal2 = new IntPtr(tempout2);
    return new vtkCurvatures(retVal2, false);
  }

  //
  // SetCurvatureTypeToGaussian Method 
  //
  public unsafe  void SetCurvatureTypeToGaussian()
  {
    global::vtkCurvatures* mthis = global::Module1.vtkCurvatures_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // No value crosses; the mode is selected entirely inside the native object.
    global::Module1.vtkCurvatures_SetCurvatureTypeToGaussian(mthis);
  }

  //
  // SetCurvatureTypeToMean Method 
  //
  public unsafe  void SetCurvatureTypeToMean()
  {
    global::vtkCurvatures* mthis = global::Module1.vtkCurvatures_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkCurvatures_SetCurvatureTypeToMean(mthis);
  }

  //
  // SetCurvatureTypeToMaximum Method 
  //
  public unsafe  void SetCurvatureTypeToMaximum()
  {
    global::vtkCurvatures* mthis = global::Module1.vtkCurvatures_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkCurvatures_SetCurvatureTypeToMaximum(mthis);
  }

  //
  // SetCurvatureTypeToMinimum Method 
  //
  public unsafe  void SetCurvatureTypeToMinimum()
  {
    global::vtkCurvatures* mthis = global::Module1.vtkCurvatures_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkCurvatures_SetCurvatureTypeToMinimum(mthis);
  }

  //
  // Constructors
  //
  public unsafe  vtkCurvatures() : base (false)
  {
    bool bCalledDispose = false;
    try
    {
      IntPtr tempptr = new IntPtr(global::Module1.vtkCurvatures_New());
      // The flag turns true only once the pointer is stored, so the finally block disposes the
      // base only when New or SetNativePointer threw.
      SetNativePointer(tempptr);
      bCalledDispose = true;
    }
    finally
    {
      if (!bCalledDispose)
      {
        base.Dispose(true);
      }
    }
  }

  public vtkCurvatures(bool donothing) : base (donothing)
  {
  }

  public vtkCurvatures(IntPtr native, bool bConst) : base (native, bConst)
  {
  }

  private void MarkAllMethodsAsUsed()
  {
  }

  //
  // Dispose. Tries to release references on the underlying C/C++ object.
  //
  protected override void Dispose(bool disposing)
  {
    // The empty try means both branches go straight to the base Dispose with the value they
    // received.
    if (disposing)
    {
      try
      {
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

} // End class vtkCurvatures

} // End namespace vtk
