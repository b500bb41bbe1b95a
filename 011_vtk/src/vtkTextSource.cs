/*
 * Managed wrapper over a native object reached through Module1. It offers only the class name,
 * cloning and casting on top of its construction and disposal paths. GetClassName and NewInstance
 * cast m_instance to this native class and throw ApplicationException when the cast returns null.
 * The static SafeDownCast re-wraps any vtkObject's pointer as this type.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTextSource : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTextSource * ptrThis;
      ptrThis = Module1.vtkTextSource_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The name comes from the base-class function vtkObjectBase_GetClassName, so the downcast
      // above serves only as the type check.
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTextSource NewInstance() {
    unsafe {
      global::vtkTextSource * ptrThis;
      ptrThis = Module1.vtkTextSource_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTextSource_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTextSource ret = new vtkTextSource(result, false);
      return ret;
    }

  }
  public static unsafe vtkTextSource SafeDownCast(vtkObject o) {
    // A null o fails here with NullReferenceException.
    var nativePtr = o.GetNativePointer();
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // This second cast's result goes into the new wrapper without being tested.
    var result = Module1.vtkTextSource_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTextSource ret = new vtkTextSource(pointer, false);
    return ret;
  }
  /// <summary>
  /// The success flag is set only after the native pointer is stored. Any earlier exception leaves
  /// it false, so the finally block calls Dispose(true).
  /// </summary>
  public unsafe vtkTextSource() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTextSource_New();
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
  public vtkTextSource([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  /// <summary>
  /// Takes ownership questions from the base class. This constructor only forwards native and
  /// bConst.
  /// </summary>
  public vtkTextSource(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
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
