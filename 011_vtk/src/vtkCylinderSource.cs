/*
 * Wraps a native cylinder source as a vtkPolyDataAlgorithm subclass that declares only identity
 * members: class name, new instance, downcast, construction and disposal. Each instance method
 * re-casts m_instance to the native type and throws ApplicationException when that cast yields
 * null. The parameterless constructor creates the native object, and the other two wrap an
 * existing pointer or pass a flag to the base.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{

public class vtkCylinderSource : vtkPolyDataAlgorithm
{
  //
  // GetClassName Method 
  //
  public unsafe  string GetClassName()
  {
    global::vtkCylinderSource* mthis = global::Module1.vtkCylinderSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    sbyte* tempout0 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthis);
    IntPtr retVal0 = new IntPtr(tempout0);
    // PtrToStringAnsi copies the class name into a managed string; a zero pointer gives null.
    return Marshal.PtrToStringAnsi(retVal0);
  }

  //
  // NewInstance Method 
  //
  public unsafe  vtkCylinderSource NewInstance()
  {
    global::vtkCylinderSource* mthis = global::Module1.vtkCylinderSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkCylinderSource* tempout1 = global::Module1.vtkCylinderSource_NewInstance(mthis);
    IntPtr retVal1 = new IntPtr(tempout1);
    // Every call wraps the returned pointer in a new managed instance with bConst false.
    return new vtkCylinderSource(retVal1, false);
  }

  //
  // SafeDownCast Method 
  //
  public static unsafe  vtkCylinderSource SafeDownCast(vtkObject o)
  {
    global::vtkObject* tempo;

    // A null o throws NullReferenceException here, before the general cast is checked.
    System.IntPtr optr = o.GetNativePointer();
    tempo = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)optr.ToPointer());
    if (tempo == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkCylinderSource* tempout2 = global::Module1.vtkCylinderSource_SafeDownCast((global::vtkObjectBase*)tempo);
    System.IntPtr retVal2 = new IntPtr(tempout2);
    return new vtkCylinderSource(retVal2, false);
  }

  //
  // Constructors
  //
  public unsafe  vtkCylinderSource() : base (false)
  {
    bool bCalledDispose = false;
    try
    {
      // If New or SetNativePointer throws, the flag stays false and the finally block disposes the
      // base.
      IntPtr tempptr = new IntPtr(global::Module1.vtkCylinderSource_New());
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

  public vtkCylinderSource(bool donothing) : base (donothing)
  {
  }

  public vtkCylinderSource(IntPtr native, bool bConst) : base (native, bConst)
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
    // The try is empty, so each branch just forwards its disposing value to the base.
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

} // End class vtkCylinderSource

} // End namespace vtk
