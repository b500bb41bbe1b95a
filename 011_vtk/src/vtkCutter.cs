/*
 * Wraps a native cutting filter as a vtkPolyDataAlgorithm subclass, forwarding every call through
 * Module1 to the object whose pointer m_instance holds. Each instance method re-casts that pointer
 * to the cutter type and throws ApplicationException if the result is null, before any native call
 * is made. The cut values are addressed by index through SetValue and GetValue, with their count
 * set by SetNumberOfContours or given to GenerateValues along with a range. The sort order and the
 * point locator are further settings passed through unchanged, and SetLocator converts its
 * argument before it converts this object, so a bad locator fails first.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{

public class vtkCutter : vtkPolyDataAlgorithm
{
  //
  // GetClassName Method 
  //
  public unsafe  string GetClassName()
  {
    // Re-casting on every call means a wrapper holding a pointer of another type fails here, not
    // inside the native function.
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    sbyte* tempout0 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthis);
    IntPtr retVal0 = new IntPtr(tempout0);
    // The native text is copied by PtrToStringAnsi into a managed string; a zero pointer yields
    // null.
    return Marshal.PtrToStringAnsi(retVal0);
  }

  //
  // NewInstance Method 
  //
  public unsafe  vtkCutter NewInstance()
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkCutter* tempout1 = global::Module1.vtkCutter_NewInstance(mthis);
    IntPtr retVal1 = new IntPtr(tempout1);
    // A new wrapper with bConst false is created around whatever pointer the native call returns.
    return new vtkCutter(retVal1, false);
  }

  //
  // SafeDownCast Method 
  //
  public static unsafe  vtkCutter SafeDownCast(vtkObject o)
  {
    global::vtkObject* tempo;

    // A null o throws NullReferenceException here, before the ApplicationException check can run.
    System.IntPtr optr = o.GetNativePointer();
    tempo = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)optr.ToPointer());
    if (tempo == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The pointer first passes the general object cast, checked for null, and is then cast to the
    // cutter type.
    global::vtkCutter* tempout2 = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)tempo);
    System.IntPtr retVal2 = new IntPtr(tempout2);
    return new vtkCutter(retVal2, false);
  }

  //
  // SetValue Method 
  //
  public unsafe  void SetValue(int i, double value)
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The managed code does not compare i with GetNumberOfContours(); i and value go to the native
    // call as given, so any range handling happens there.
    global::Module1.vtkCutter_SetValue(mthis, i, value);
  }

  //
  // GetValue Method 
  //
  public unsafe  double GetValue(int i)
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The double comes back by value, so unlike the string getters no marshalling step is needed.
    return global::Module1.vtkCutter_GetValue(mthis, i);
  }

  //
  // SetNumberOfContours Method 
  //
  public unsafe  void SetNumberOfContours(int number)
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The count is passed unchecked, so zero or a negative number reaches the native call as is.
    global::Module1.vtkCutter_SetNumberOfContours(mthis, number);
  }

  //
  // GetNumberOfContours Method 
  //
  public unsafe  int GetNumberOfContours()
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Returns the native count directly, with no caching on the managed side.
    return global::Module1.vtkCutter_GetNumberOfContours(mthis);
  }

  //
  // GenerateValues Method 
  //
  public unsafe  void GenerateValues(int numContours, double rangeStart, double rangeEnd)
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Count and range cross in one call, so GenerateValues(5, 0.0, 1.0) passes 5, 0.0 and 1.0
    // unchanged; how the values are placed within the range is decided natively.
    global::Module1.vtkCutter_GenerateValues(mthis, numContours, rangeStart, rangeEnd);
  }

  //
  // SetLocator Method 
  //
  public unsafe  void SetLocator(vtkPointLocator locator)
  {
    global::vtkPointLocator* tempom0;

    // The argument is converted before this object, so a null locator throws
    // NullReferenceException and a pointer that fails the cast throws ApplicationException, both
    // before m_instance is read.
    System.IntPtr temppm0 = (System.IntPtr)locator.GetNativePointer();
    tempom0 = global::Module1.vtkPointLocator_SafeDownCast((global::vtkObjectBase*)temppm0.ToPointer());
    if (tempom0 == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Only the already cast locator pointer is handed on, never the managed wrapper.
    global::Module1.vtkCutter_SetLocator(mthis, tempom0);
  }

  //
  // SetSortByToSortByValue Method 
  //
  public unsafe  void SetSortByToSortByValue()
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Takes no argument; this setter and SetSortByToSortByCell each choose one sort order
    // natively.
    global::Module1.vtkCutter_SetSortByToSortByValue(mthis);
  }

  //
  // SetSortByToSortByCell Method 
  //
  public unsafe  void SetSortByToSortByCell()
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkCutter_SetSortByToSortByCell(mthis);
  }

  //
  // GetSortByAsString Method 
  //
  public unsafe  string GetSortByAsString()
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    sbyte* tempout4 = global::Module1.vtkCutter_GetSortByAsString(mthis);
    IntPtr retVal4 = new IntPtr(tempout4);
    // The native description of the current sort order is copied into a managed string; a zero
    // pointer gives null.
    return Marshal.PtrToStringAnsi(retVal4);
  }

  //
  // CreateDefaultLocator Method 
  //
  public unsafe  void CreateDefaultLocator()
  {
    global::vtkCutter* mthis = global::Module1.vtkCutter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Unlike SetLocator, no managed locator is passed; any locator created stays on the native
    // side.
    global::Module1.vtkCutter_CreateDefaultLocator(mthis);
  }

  //
  // Constructors
  //
  public unsafe  vtkCutter() : base (false)
  {
    bool bCalledDispose = false;
    try
    {
      // The flag is set only after SetNativePointer returns, so the finally block disposes the
      // base only if creation or storing threw.
      IntPtr tempptr = new IntPtr(global::Module1.vtkCutter_New());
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

  public vtkCutter(bool donothing) : base (donothing)
  {
  }

  public vtkCutter(IntPtr native, bool bConst) : base (native, bConst)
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
    // The empty try leaves both branches calling the base Dispose with the disposing value they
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

} // End class vtkCutter

} // End namespace vtk
