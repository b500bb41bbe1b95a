/*
 * Wraps a native streamer object as a vtkPolyDataAlgorithm subclass and is the shared base of the
 * vtkStreamLine and vtkDashedStreamLine wrappers. Every instance method re-casts m_instance to the
 * streamer type, throws ApplicationException if the cast gives null, then forwards to a Module1
 * function. The start can be given as a cell location (cellId, subId, r, s, t) or as x, y, z, and
 * GetStartPosition copies three doubles back into a managed array. Source and integrator are set
 * by converting another wrapper's pointer first, and the integration direction is chosen by one of
 * three argument-free setters and read back as text.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{

public class vtkStreamer : vtkPolyDataAlgorithm
{
  //
  // GetClassName Method 
  //
  public unsafe  string GetClassName()
  {
    // Recasting here means a subclass wrapper such as vtkStreamLine must also pass the streamer
    // cast for this method to work.
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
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
  public unsafe  vtkStreamer NewInstance()
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkStreamer* tempout1 = global::Module1.vtkStreamer_NewInstance(mthis);
    IntPtr retVal1 = new IntPtr(tempout1);
    // The result is a vtkStreamer wrapper even when called on a subclass instance, because this
    // method builds a new vtkStreamer.
    return new vtkStreamer(retVal1, false);
  }

  //
  // SetStartLocation Method 
  //
  public unsafe  void SetStartLocation(int cellId, int subId, double r, double s, double t)
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // All five values go across unchecked; the managed code does not compare cellId or subId with
    // the source's contents.
    global::Module1.vtkStreamer_SetStartLocation(mthis, cellId, subId, r, s, t);
  }

  //
  // SetStartPosition Method 
  //
  public unsafe  void SetStartPosition(double x, double y, double z)
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The three coordinates are passed by value, so the call stores no reference to caller data.
    global::Module1.vtkStreamer_SetStartPosition(mthis, x, y, z);
  }

  //
  // GetStartPosition Method 
  //
  public unsafe  double[] GetStartPosition()
  {
    uint counter;
    double[] retArray;
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Exactly three doubles are read from the native pointer and copied, so the returned array
    // does not share native memory; a start position of (1, 2, 3) yields a new array {1, 2, 3}.
    double* tempout2 = global::Module1.vtkStreamer_GetStartPosition(mthis);
    retArray = new double[3];
    for (counter = ((uint)0); (counter < 3); counter++)
    {
      retArray[counter] = tempout2[counter];
    }
    return retArray;
  }

  //
  // SetSource Method 
  //
  public unsafe  void SetSource(vtkDataSet source)
  {
    global::vtkDataSet* tempom1;

    // A null source throws NullReferenceException here, before either cast and before m_instance
    // is read.
    System.IntPtr temppm1 = source.GetNativePointer();
    tempom1 = global::Module1.vtkDataSet_SafeDownCast((global::vtkObjectBase*)temppm1.ToPointer());
    if (tempom1 == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The cast data set pointer, not the managed wrapper, is what the native setter receives.
    global::Module1.vtkStreamer_SetSource(mthis, tempom1);
  }

  //
  // GetSource Method 
  //
  public unsafe  vtkDataSet GetSource()
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkDataSet* tempout3 = global::Module1.vtkStreamer_GetSource(mthis);
    IntPtr retVal3 = new IntPtr(tempout3);
    // The returned pointer is wrapped in a new vtkDataSet with bConst false, not in a more
    // specific wrapper type, so callers needing a subtype must downcast it.
    return new vtkDataSet(retVal3, false);
  }

  //
  // SetIntegrationDirectionToForward Method 
  //
  public unsafe  void SetIntegrationDirectionToForward()
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // Takes no argument; this and the two setters below each select one direction on the native
    // side.
    global::Module1.vtkStreamer_SetIntegrationDirectionToForward(mthis);
  }

  //
  // SetIntegrationDirectionToBackward Method 
  //
  public unsafe  void SetIntegrationDirectionToBackward()
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkStreamer_SetIntegrationDirectionToBackward(mthis);
  }

  //
  // SetIntegrationDirectionToIntegrateBothDirections Method 
  //
  public unsafe  void SetIntegrationDirectionToIntegrateBothDirections()
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkStreamer_SetIntegrationDirectionToIntegrateBothDirections(mthis);
  }

  //
  // GetIntegrationDirectionAsString Method 
  //
  public unsafe  string GetIntegrationDirectionAsString()
  {
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    sbyte* tempout5 = global::Module1.vtkStreamer_GetIntegrationDirectionAsString(mthis);
    IntPtr retVal5 = new IntPtr(tempout5);
    // PtrToStringAnsi copies the native direction text into a managed string; a zero pointer gives
    // null.
    return Marshal.PtrToStringAnsi(retVal5);
  }

  //
  // SetIntegrator Method 
  //
  public unsafe  void SetIntegrator(vtkInitialValueProblemSolver arg0)
  {
    global::vtkInitialValueProblemSolver* tempom4;

    // The integrator is converted before this object, so a null or wrongly typed arg0 throws
    // before m_instance is cast.
    System.IntPtr temppm2 = (System.IntPtr)arg0.GetNativePointer();
    tempom4 = global::Module1.vtkInitialValueProblemSolver_SafeDownCast((global::vtkObjectBase*)temppm2.ToPointer());
    if (tempom4 == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::vtkStreamer* mthis = global::Module1.vtkStreamer_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if (mthis == null)
    {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.vtkStreamer_SetIntegrator(mthis, tempom4);
  }

  //
  // Constructors
  //
  public unsafe  vtkStreamer() : base (false)
  {
    bool bCalledDispose = false;
    try
    {
      // If New or SetNativePointer throws, the flag stays false and the finally block disposes the
      // partly built base.
      IntPtr tempptr = new IntPtr(global::Module1.vtkStreamer_New());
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

  public vtkStreamer(bool donothing) : base (donothing)
  {
  }

  public vtkStreamer(IntPtr native, bool bConst) : base (native, bConst)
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
      try
      {
        // MarkAllMethodsAsUsed has an empty body; the finally block runs the base Dispose with
        // true in any case.
        MarkAllMethodsAsUsed();
      }
      finally
      {
        base.Dispose(true);
      }
    }
    else
    {
      // The false value is passed unchanged to the vtkPolyDataAlgorithm Dispose.
      base.Dispose(false);
    }
  }

} // End class vtkStreamer

} // End namespace vtk
