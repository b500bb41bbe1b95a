/*
 * Wraps a native object through Module1 and exposes two read-only values next to the name, cloning
 * and cast helpers. The two getters cast m_instance to the native class, throw
 * ApplicationException when that fails, and return the native result unchanged. The parameterless
 * constructor creates the native object, and the others adopt a pointer or defer to the base
 * class. Disposal forwards to the base.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTessellatorFilter : vtkUnstructuredGridAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTessellatorFilter * ptrThis;
      ptrThis = Module1.vtkTessellatorFilter_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTessellatorFilter NewInstance() {
    unsafe {
      global::vtkTessellatorFilter * ptrThis;
      ptrThis = Module1.vtkTessellatorFilter_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTessellatorFilter_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTessellatorFilter ret = new vtkTessellatorFilter(result, false);
      return ret;
    }

  }
  public static unsafe vtkTessellatorFilter SafeDownCast(vtkObject o) {
    var nativePtr = o.GetNativePointer();
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTessellatorFilter_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTessellatorFilter ret = new vtkTessellatorFilter(pointer, false);
    return ret;
  }
  /// <summary>
  /// The extra braces are a plain block, not an unsafe one. The method's own unsafe modifier
  /// already permits the pointer variables.
  /// </summary>
  public unsafe int GetMaximumNumberOfSubdivisions( ) {
    {
      global::vtkTessellatorFilter * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTessellatorFilter_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet1 = Module1.vtkTessellatorFilter_GetMaximumNumberOfSubdivisions(ptrThis);
      // The native int is returned as is. No clamping or validation is applied on the managed
      // side.
      return ptrRet1;
    }

  } // GetMaximumNumberOfSubdivisions()
  public unsafe double GetChordError( ) {
    {
      global::vtkTessellatorFilter * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTessellatorFilter_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The double comes straight from native code. Its range and meaning are set there, not here.
      var ptrRet1 = Module1.vtkTessellatorFilter_GetChordError(ptrThis);
      return ptrRet1;
    }

  } // GetChordError()
  /// <summary>
  /// If the native New or SetNativePointer throws, the finally block disposes this partly built
  /// wrapper, then lets the exception continue.
  /// </summary>
  public unsafe vtkTessellatorFilter() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTessellatorFilter_New();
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
  public vtkTessellatorFilter([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  public vtkTessellatorFilter(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
  }
  void Squelch_Virtual_Override_Warning() {
  }
  /// <summary>
  /// With disposing true, the empty try guarantees that base.Dispose(true) runs. With false,
  /// base.Dispose(false) is called directly.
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
