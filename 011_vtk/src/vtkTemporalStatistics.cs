/*
 * Managed wrapper that creates or adopts a native object and forwards a few calls to it through
 * Module1. GetClassName and NewInstance cast m_instance to the native class and throw
 * ApplicationException when that cast returns null. The static SafeDownCast turns any vtkObject
 * wrapper into a new wrapper of this type. The constructors differ only in whether a native object
 * is made here.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTemporalStatistics : vtkPassInputTypeAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTemporalStatistics * ptrThis;
      ptrThis = Module1.vtkTemporalStatistics_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The cast pointer is widened back to vtkObjectBase, because the class-name call is declared
      // on that base type.
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTemporalStatistics NewInstance() {
    unsafe {
      global::vtkTemporalStatistics * ptrThis;
      ptrThis = Module1.vtkTemporalStatistics_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Each call yields a separate native object and a separate managed wrapper around it.
      var ptrRet = Module1.vtkTemporalStatistics_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTemporalStatistics ret = new vtkTemporalStatistics(result, false);
      return ret;
    }

  }
  public static unsafe vtkTemporalStatistics SafeDownCast(vtkObject o) {
    var nativePtr = o.GetNativePointer();
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTemporalStatistics_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTemporalStatistics ret = new vtkTemporalStatistics(pointer, false);
    return ret;
  }
  /// <summary>
  /// Dispose(true) in the finally block runs only when success was never set, which means New or
  /// SetNativePointer threw.
  /// </summary>
  public unsafe vtkTemporalStatistics() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTemporalStatistics_New();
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
  /// <summary>
  /// Makes no native call. Whatever donothing means is decided by the base constructor it is
  /// forwarded to.
  /// </summary>
  public vtkTemporalStatistics([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  /// <summary>
  /// Adopts native as it stands, with no cast or null check here. bConst is passed through to the
  /// base.
  /// </summary>
  public vtkTemporalStatistics(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
  }
  void Squelch_Virtual_Override_Warning() {
  }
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
