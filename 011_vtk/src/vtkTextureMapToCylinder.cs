/*
 * Exposes a native object to managed code through Module1 calls. The parameterless constructor
 * creates it. The other constructors wrap a given pointer or leave everything to the base class.
 * GetClassName and NewInstance recast m_instance to this native class, throw ApplicationException
 * if that cast gives null, and then call the matching Module1 function. The static SafeDownCast
 * wraps any vtkObject pointer as this type after a first general cast.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTextureMapToCylinder : vtkDataSetAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTextureMapToCylinder * ptrThis;
      ptrThis = Module1.vtkTextureMapToCylinder_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTextureMapToCylinder NewInstance() {
    unsafe {
      global::vtkTextureMapToCylinder * ptrThis;
      ptrThis = Module1.vtkTextureMapToCylinder_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The clone is created from this object's native pointer and wrapped with bConst false.
      var ptrRet = Module1.vtkTextureMapToCylinder_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTextureMapToCylinder ret = new vtkTextureMapToCylinder(result, false);
      return ret;
    }

  }
  public static unsafe vtkTextureMapToCylinder SafeDownCast(vtkObject o) {
    var nativePtr = o.GetNativePointer();
    // If o's pointer does not cast to a native vtkObject, this throws before the type-specific
    // cast.
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTextureMapToCylinder_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTextureMapToCylinder ret = new vtkTextureMapToCylinder(pointer, false);
    return ret;
  }
  /// <summary>
  /// Dispose(true) in the finally block runs only when New or SetNativePointer threw. The exception
  /// is not swallowed.
  /// </summary>
  public unsafe vtkTextureMapToCylinder() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTextureMapToCylinder_New();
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
  /// No Module1 call is made, so no native object exists unless the base constructor makes one.
  /// </summary>
  public vtkTextureMapToCylinder([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  public vtkTextureMapToCylinder(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
  }
  void Squelch_Virtual_Override_Warning() {
  }
  /// <summary>
  /// Both paths end in base.Dispose with the incoming flag, and the empty try does not change that.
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
