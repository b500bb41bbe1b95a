/*
 * Wraps a native streamline object as a subclass of the vtkStreamer wrapper and is itself the base
 * of vtkDashedStreamLine. Beyond what vtkStreamer declares, it adds only class name, new instance,
 * downcast and construction members, each instance method re-casting m_instance to the streamline
 * type and throwing ApplicationException if the cast yields null.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{

public class vtkStreamLine : vtkStreamer
{
  //
  // GetClassName Method 
  //
  public unsafe  string GetClassName()
  {
    global::vtkStreamLine* mthis = global::Module1.vtkStreamLine_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    sbyte* tempout0 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthis);
    IntPtr retVal0 = new IntPtr(tempout0);
    return Marshal.PtrToStringAnsi(retVal0);
  }

  //
  // NewInstance Method 
  //
  public unsafe  vtkStreamLine NewInstance()
  {
    global::vtkStreamLine* mthis = global::Module1.vtkStreamLine_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkStreamLine* tempout1 = global::Module1.vtkStreamLine_NewInstance(mthis);
    IntPtr retVal1 = new IntPtr(tempout1);
    // Each call produces a new wrapper with bConst false around the returned pointer.
    return new vtkStreamLine(retVal1, false);
  }

  //
  // SafeDownCast Method 
  //
  public static unsafe  vtkStreamLine SafeDownCast(vtkObject o)
  {
    global::vtkObject* tempo;

    // A null o throws NullReferenceException before either cast is attempted.
    System.IntPtr optr = o.GetNativePointer();
    tempo = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)optr.ToPointer());
    if (tempo == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkStreamLine* tempout2 = global::Module1.vtkStreamLine_SafeDownCast((global::vtkObjectBase*)tempo);
    System.IntPtr retVal2 = new IntPtr(tempout2);
    return new vtkStreamLine(retVal2, false);
  }

  //
  // Constructors
  //
  public unsafe  vtkStreamLine() : base (false)
  {
    bool bCalledDispose = false;
    try
    {
      // The flag becomes true only after the pointer is stored, so the finally block disposes the
      // base only on a thrown exception.
      IntPtr tempptr = new IntPtr(global::Module1.vtkStreamLine_New());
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

  public vtkStreamLine(bool donothing) : base (donothing)
  {
  }

  public vtkStreamLine(IntPtr native, bool bConst) : base (native, bConst)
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
    if (disposing)
    {
      // The try body calls the empty MarkAllMethodsAsUsed, and the finally block ensures the base
      // Dispose still runs with true even if that call threw.
      try
      {
        MarkAllMethodsAsUsed();
      }
      finally
      {
        base.Dispose(true);
      }
    }
    else
    {
      // The false value goes straight to vtkStreamer's Dispose.
      base.Dispose(false);
    }
  }

} // End class vtkStreamLine

} // End namespace vtk
