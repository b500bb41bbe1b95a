/*
 * Wraps a native cursor object in a vtkPolyDataAlgorithm subclass, so each member forwards to a
 * Module1 function through the pointer held in m_instance. Each instance method first re-casts
 * that pointer to the native cursor type and throws ApplicationException if the cast yields null,
 * then passes its arguments through unchanged. The parameterless constructor creates the native
 * object and stores its pointer with SetNativePointer, while the other two constructors hand an
 * existing pointer or a flag to the base. Results that are native objects come back as new wrapper
 * instances around the returned pointer.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{

public class vtkCursor3D : vtkPolyDataAlgorithm
{
  //
  // GetClassName Method 
  //
  public unsafe  string GetClassName()
  {
    // The cast is redone on every call rather than cached, so a wrapper whose pointer is not of
    // the cursor type fails here with ApplicationException before any native call is made.
    global::vtkCursor3D* mthis = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    sbyte* tempout0 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthis);
    IntPtr retVal0 = new IntPtr(tempout0);
    // PtrToStringAnsi copies the native characters into a new managed string; a zero pointer gives
    // null.
    return Marshal.PtrToStringAnsi(retVal0);
  }

  //
  // NewInstance Method 
  //
  public unsafe  vtkCursor3D NewInstance()
  {
    global::vtkCursor3D* mthis = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkCursor3D* tempout1 = global::Module1.vtkCursor3D_NewInstance(mthis);
    IntPtr retVal1 = new IntPtr(tempout1);
    // A new wrapper is built around the returned pointer with bConst false, so every call yields a
    // distinct managed object.
    return new vtkCursor3D(retVal1, false);
  }

  //
  // SafeDownCast Method 
  //
  public static unsafe  vtkCursor3D SafeDownCast(vtkObject o)
  {
    global::vtkObject* tempo;

    // A null o throws NullReferenceException here, before either cast runs.
    System.IntPtr optr = o.GetNativePointer();
    tempo = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)optr.ToPointer());
    if (tempo == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The pointer is cast in two steps: first to the general object type, which must be non-null
    // to get this far, then to the cursor type.
    global::vtkCursor3D* tempout2 = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)tempo);
    System.IntPtr retVal2 = new IntPtr(tempout2);
    return new vtkCursor3D(retVal2, false);
  }

  //
  // SetModelBounds Method 
  //
  public unsafe  void SetModelBounds(double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
  {
    global::vtkCursor3D* mthis = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The six bounds are passed as min and max pairs per axis, not as two corner points; a unit
    // box around the origin is (-0.5, 0.5, -0.5, 0.5, -0.5, 0.5).
    global::Module1.vtkCursor3D_SetModelBounds(mthis, xmin, xmax, ymin, ymax, zmin, zmax);
  }

  //
  // SetFocalPoint Method 
  //
  public unsafe  void SetFocalPoint(double x, double y, double z)
  {
    global::vtkCursor3D* mthis = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkCursor3D_SetFocalPoint(mthis, x, y, z);
  }

  //
  // GetFocus Method 
  //
  public unsafe  vtkPolyData GetFocus()
  {
    global::vtkCursor3D* mthis = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkPolyData* tempout3 = global::Module1.vtkCursor3D_GetFocus(mthis);
    IntPtr retVal3 = new IntPtr(tempout3);
    // Each call wraps the returned pointer in a fresh vtkPolyData, so two calls give two managed
    // objects.
    return new vtkPolyData(retVal3, false);
  }

  //
  // AllOn Method 
  //
  public unsafe  void AllOn()
  {
    global::vtkCursor3D* mthis = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkCursor3D_AllOn(mthis);
  }

  //
  // AllOff Method 
  //
  public unsafe  void AllOff()
  {
    global::vtkCursor3D* mthis = global::Module1.vtkCursor3D_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkCursor3D_AllOff(mthis);
  }

  //
  // Constructors
  //
  public unsafe  vtkCursor3D() : base (false)
  {
    bool bCalledDispose = false;
    try
    {
      // If New or SetNativePointer throws, the flag is still false and the finally block disposes
      // the partly built base; the flag is set only after SetNativePointer has returned.
      IntPtr tempptr = new IntPtr(global::Module1.vtkCursor3D_New());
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

  public vtkCursor3D(bool donothing) : base (donothing)
  {
  }

  public vtkCursor3D(IntPtr native, bool bConst) : base (native, bConst)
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
    // The try block is empty, so both branches simply pass their disposing value on to the base
    // Dispose.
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

} // End class vtkCursor3D

} // End namespace vtk
