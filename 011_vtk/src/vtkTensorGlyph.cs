/*
 * Wraps a native object through Module1 and exposes a source polydata, source connections and two
 * colour-mode switches. Every method that acts on this object first casts m_instance to the native
 * class and throws ApplicationException if the cast returns null. Methods that take a wrapper
 * argument cast that argument to its own native type first, so a bad argument fails before this
 * object is checked. GetSource builds a new managed wrapper around whatever pointer the native
 * getter returns. No managed field records the source or mode.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTensorGlyph : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTensorGlyph NewInstance() {
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTensorGlyph_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTensorGlyph ret = new vtkTensorGlyph(result, false);
      return ret;
    }

  }
  public static unsafe vtkTensorGlyph SafeDownCast(vtkObject o) {
    var nativePtr = o.GetNativePointer();
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    vtkTensorGlyph ret = new vtkTensorGlyph(pointer, false);
    return ret;
  }
  /// <summary>
  /// source must be a non-null wrapper whose pointer casts to a native vtkPolyData. Otherwise this
  /// throws, NullReferenceException or ApplicationException, without calling
  /// vtkTensorGlyph_SetSource.
  /// </summary>
  public unsafe void SetSource(vtkPolyData source) {
    var nativePtr1 = source.GetNativePointer();
    var result2 = Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase *) nativePtr1.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkTensorGlyph_SetSource(ptrThis, result2);
    }
  } // SetSource(vtkPolyData )
  /// <summary>
  /// Each call creates a new vtkPolyData wrapper, so two calls give two distinct managed objects
  /// even when the native pointer is the same.
  /// </summary>
  public unsafe vtkPolyData GetSource( ) {
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTensorGlyph_GetSource(ptrThis);
      // The returned pointer is wrapped as is, and bConst false is passed to the vtkPolyData
      // constructor.
      IntPtr result = new IntPtr( ptrRet);
      vtkPolyData ret = new vtkPolyData(result, false);
      return ret;
    }

  }
  /// <summary>
  /// This overload passes no index and calls the two-argument native SetSourceConnection.
  /// </summary>
  public unsafe void SetSourceConnection(vtkAlgorithmOutput algOutput) {
    var nativePtr1 = algOutput.GetNativePointer();
    var result2 = Module1.vtkAlgorithmOutput_SafeDownCast((global::vtkObjectBase *) nativePtr1.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkTensorGlyph_SetSourceConnection(ptrThis, result2);
    }
  } // SetSourceConnection(vtkAlgorithmOutput )
  /// <summary>
  /// id is forwarded unchanged to the three-argument native overload. No range check is made on the
  /// managed side, so 0, negative or large values all reach native code.
  /// </summary>
  public unsafe void SetSourceConnection(int id, vtkAlgorithmOutput algOutput) {
    var nativePtr1 = algOutput.GetNativePointer();
    var result2 = Module1.vtkAlgorithmOutput_SafeDownCast((global::vtkObjectBase *) nativePtr1.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkTensorGlyph_SetSourceConnection(ptrThis, id, result2);
    }
  } // SetSourceConnection(int , vtkAlgorithmOutput )
  /// <summary>
  /// The colour mode is selected only by which native function is called. Nothing is stored in this
  /// wrapper, so the mode can only be read back through native code.
  /// </summary>
  public unsafe void SetColorModeToScalars( ) {
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkTensorGlyph_SetColorModeToScalars(ptrThis);
    }
  } // SetColorModeToScalars()
  /// <summary>
  /// Same pattern as SetColorModeToScalars, differing only in the Module1 function it calls.
  /// </summary>
  public unsafe void SetColorModeToEigenvalues( ) {
    unsafe {
      global::vtkTensorGlyph * ptrThis;
      System.IntPtr thisPointer;
      thisPointer = m_instance;
      ptrThis = Module1.vtkTensorGlyph_SafeDownCast((global::vtkObjectBase *)thisPointer.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkTensorGlyph_SetColorModeToEigenvalues(ptrThis);
    }
  } // SetColorModeToEigenvalues()
  /// <summary>
  /// base(false) runs first, and only then is the native object created and its pointer stored. If
  /// either step throws, Dispose(true) runs before the exception propagates.
  /// </summary>
  public unsafe vtkTensorGlyph() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTensorGlyph_New();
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
  public vtkTensorGlyph([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  public vtkTensorGlyph(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
  }
  void Squelch_Virtual_Override_Warning() {
  }
  /// <summary>
  /// Forwards the disposing flag unchanged to the base class. No resources of this class are
  /// released here.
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
