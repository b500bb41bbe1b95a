/*
 * Wraps a native object that is reached only through Module1 calls. The parameterless constructor
 * creates that object with a native New call and stores its pointer. The other two constructors
 * either adopt an existing pointer or leave creation to the base class. GetClassName and
 * NewInstance first cast the stored m_instance pointer back to the native class, throw
 * ApplicationException if that cast yields null, and only then forward to Module1.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTableToPolyData : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTableToPolyData * ptrThis;
      // The cast is redone on every call, so a wrapper whose pointer is not of this native class
      // fails here before vtkObjectBase_GetClassName is reached.
      ptrThis = Module1.vtkTableToPolyData_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      // PtrToStringAnsi copies the native characters into a new managed string, so the returned
      // name does not refer to native memory.
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTableToPolyData NewInstance() {
    unsafe {
      global::vtkTableToPolyData * ptrThis;
      ptrThis = Module1.vtkTableToPolyData_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTableToPolyData_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      // The new native object is adopted with bConst false, the same flag every wrapper built in
      // this class uses.
      vtkTableToPolyData ret = new vtkTableToPolyData(result, false);
      return ret;
    }

  }
  public static unsafe vtkTableToPolyData SafeDownCast(vtkObject o) {
    var nativePtr = o.GetNativePointer();
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTableToPolyData_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTableToPolyData ret = new vtkTableToPolyData(pointer, false);
    return ret;
  }
  /// <summary>
  /// If New or SetNativePointer throws, success is still false and the finally block calls
  /// Dispose(true) before the exception leaves the constructor.
  /// </summary>
  public unsafe vtkTableToPolyData() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTableToPolyData_New();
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
  public vtkTableToPolyData([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  public vtkTableToPolyData(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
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
