/*
 * Wraps a native object through Module1 and adds three operations on top of the name, cloning and
 * cast helpers. Flush forwards a call with no arguments. SetSelectionConnection and SetSelection
 * hand a second wrapped object's pointer to the native side. Every method that acts on this object
 * first casts m_instance to the native class and throws ApplicationException on failure. Setters
 * also cast their argument, and do so before checking this object. The parameterless constructor
 * creates the native object, and Dispose forwards to the base class.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTemporalPathLineFilter : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTemporalPathLineFilter * ptrThis;
      ptrThis = Module1.vtkTemporalPathLineFilter_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTemporalPathLineFilter NewInstance() {
    unsafe {
      global::vtkTemporalPathLineFilter * ptrThis;
      ptrThis = Module1.vtkTemporalPathLineFilter_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTemporalPathLineFilter_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTemporalPathLineFilter ret = new vtkTemporalPathLineFilter(result, false);
      return ret;
    }

  }
  public static unsafe vtkTemporalPathLineFilter SafeDownCast(vtkObject o) {
    var nativePtr = o.GetNativePointer();
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTemporalPathLineFilter_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTemporalPathLineFilter ret = new vtkTemporalPathLineFilter(pointer, false);
    return ret;
  }
  /// <summary>
  /// Takes nothing and returns nothing. The only failure this wrapper can raise is the
  /// ApplicationException from the downcast of m_instance.
  /// </summary>
  public unsafe void Flush( ) {
    unsafe {
      global::vtkTemporalPathLineFilter * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTemporalPathLineFilter_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkTemporalPathLineFilter_Flush(ptrThis);
    }
  } // Flush()
  /// <summary>
  /// The argument is checked before this object. A null algOutput throws NullReferenceException at
  /// GetNativePointer, and one that is not a native vtkAlgorithmOutput throws ApplicationException.
  /// Either way the native setter is never called.
  /// </summary>
  public unsafe void SetSelectionConnection(vtkAlgorithmOutput algOutput) {
    var nativePtr1 = algOutput.GetNativePointer();
    var result2 = Module1.vtkAlgorithmOutput_SafeDownCast((global::vtkObjectBase *) nativePtr1.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    unsafe {
      global::vtkTemporalPathLineFilter * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTemporalPathLineFilter_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Only the cast pointer result2 is passed on. The managed algOutput wrapper itself is not
      // stored by this class.
      Module1.vtkTemporalPathLineFilter_SetSelectionConnection(ptrThis, result2);
    }
  } // SetSelectionConnection(vtkAlgorithmOutput )
  /// <summary>
  /// Same two-step check as SetSelectionConnection: input must cast to a native vtkDataSet before
  /// m_instance is examined.
  /// </summary>
  public unsafe void SetSelection(vtkDataSet input) {
    var nativePtr1 = input.GetNativePointer();
    var result2 = Module1.vtkDataSet_SafeDownCast((global::vtkObjectBase *) nativePtr1.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    unsafe {
      global::vtkTemporalPathLineFilter * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTemporalPathLineFilter_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkTemporalPathLineFilter_SetSelection(ptrThis, result2);
    }
  } // SetSelection(vtkDataSet )
  /// <summary>
  /// The object is created natively only after base(false) returns. A failure in New or
  /// SetNativePointer leads to Dispose(true) and then rethrows.
  /// </summary>
  public unsafe vtkTemporalPathLineFilter() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTemporalPathLineFilter_New();
        IntPtr pointer = new IntPtr( result);
        SetNativePointer(pointer);
      }
      success = true;
    }
    finally
    {
      if (!success)
      {
        Dispose(true);
      }
    }
  }
  public vtkTemporalPathLineFilter([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  public vtkTemporalPathLineFilter(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
  }
  void Squelch_Virtual_Override_Warning() {
  }
  /// <summary>
  /// The empty try block makes base.Dispose(true) run unconditionally. The false branch forwards
  /// false as well.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
    if (disposing) {
      try {
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }
}
}
