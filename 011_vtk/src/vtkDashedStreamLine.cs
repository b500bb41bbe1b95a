/*
 * Wraps a native dashed streamline object; it derives from the vtkStreamLine wrapper and through
 * it from vtkStreamer, so the start, source, integrator and direction members declared there apply
 * to it too. It adds only class name, new instance, downcast, construction and disposal, each
 * instance method re-casting m_instance to the dashed type and throwing ApplicationException when
 * the cast yields null.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{

public class vtkDashedStreamLine : vtkStreamLine
{
  //
  // GetClassName Method 
  //
  public unsafe  string GetClassName()
  {
    // GetClassName is declared without new or override, so a call through a vtkStreamLine or
    // vtkStreamer reference runs that class's GetClassName, which casts to its own type.
    global::vtkDashedStreamLine* mthis = global::Module1.vtkDashedStreamLine_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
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
  public unsafe  vtkDashedStreamLine NewInstance()
  {
    global::vtkDashedStreamLine* mthis = global::Module1.vtkDashedStreamLine_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkDashedStreamLine* tempout1 = global::Module1.vtkDashedStreamLine_NewInstance(mthis);
    IntPtr retVal1 = new IntPtr(tempout1);
    // The returned pointer is wrapped as a dashed streamline with bConst false.
    return new vtkDashedStreamLine(retVal1, false);
  }

  //
  // SafeDownCast Method 
  //
  public static unsafe  vtkDashedStreamLine SafeDownCast(vtkObject o)
  {
    global::vtkObject* tempo;

    // A null o raises NullReferenceException here rather than ApplicationException.
    System.IntPtr optr = o.GetNativePointer();
    tempo = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)optr.ToPointer());
    if (tempo == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkDashedStreamLine* tempout2 = global::Module1.vtkDashedStreamLine_SafeDownCast((global::vtkObjectBase*)tempo);
    System.IntPtr retVal2 = new IntPtr(tempout2);
    return new vtkDashedStreamLine(retVal2, false);
  }

  //
  // Constructors
  //
  public unsafe  vtkDashedStreamLine() : base (false)
  {
    bool bCalledDispose = false;
    try
    {
      // The false passed to base travels through vtkStreamLine and vtkStreamer before this native
      // object is created; the finally block disposes the base only if creating or storing it
      // threw.
      IntPtr tempptr = new IntPtr(global::Module1.vtkDashedStreamLine_New());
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

  public vtkDashedStreamLine(bool donothing) : base (donothing)
  {
  }

  public vtkDashedStreamLine(IntPtr native, bool bConst) : base (native, bConst)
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
    // base.Dispose here runs vtkStreamLine's Dispose, which passes the same value on to
    // vtkStreamer's.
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

} // End class vtkDashedStreamLine

} // End namespace vtk
