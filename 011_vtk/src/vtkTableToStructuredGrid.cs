/*
 * Managed wrapper over a native object handled through Module1 functions. Construction either
 * calls the native New and stores the pointer, adopts a given pointer, or defers to the base
 * class. GetClassName and NewInstance check that the stored pointer casts to this native class and
 * throw ApplicationException when it does not. Disposal forwards its flag unchanged to the base.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTableToStructuredGrid : vtkStructuredGridAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTableToStructuredGrid * ptrThis;
      ptrThis = Module1.vtkTableToStructuredGrid_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTableToStructuredGrid NewInstance() {
    unsafe {
      global::vtkTableToStructuredGrid * ptrThis;
      ptrThis = Module1.vtkTableToStructuredGrid_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTableToStructuredGrid_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTableToStructuredGrid ret = new vtkTableToStructuredGrid(result, false);
      return ret;
    }

  }
  public static unsafe vtkTableToStructuredGrid SafeDownCast(vtkObject o) {
    // A null o throws NullReferenceException here, before any native call.
    var nativePtr = o.GetNativePointer();
    // Only this first, general cast is tested for null. Its result is then cast again to the
    // specific class and wrapped with bConst false.
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTableToStructuredGrid_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTableToStructuredGrid ret = new vtkTableToStructuredGrid(pointer, false);
    return ret;
  }
  /// <summary>
  /// The success flag makes the finally block call Dispose(true) only when creating or storing the
  /// native pointer threw. The exception is not caught, so it still reaches the caller.
  /// </summary>
  public unsafe vtkTableToStructuredGrid() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTableToStructuredGrid_New();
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
  public vtkTableToStructuredGrid([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  public vtkTableToStructuredGrid(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
  }
  void Squelch_Virtual_Override_Warning() {
  }
  /// <summary>
  /// Both branches end in base.Dispose with the same flag. The empty try means the finally always
  /// runs, and no state of this class is released here.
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
