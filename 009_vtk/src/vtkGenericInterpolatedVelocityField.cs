/*
 * Wraps a native object under the vtkFunctionSet managed base: each instance method casts
 * m_instance through Module1.awn, throws ApplicationException on a null result, and makes one
 * Module1 call. GetLastCell and NewInstance turn returned native pointers into new managed
 * wrappers with bConst false. SelectVectors copies its string into unmanaged memory that lives
 * only for its native call.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkGenericInterpolatedVelocityField : vtkFunctionSet {
  public vtkGenericInterpolatedVelocityField(IntPtr native, bool bConst) 
    : base(native, bConst) {
  }

  public vtkGenericInterpolatedVelocityField(bool donothing) 
    : base(donothing) {
  }

  
  public unsafe vtkGenericInterpolatedVelocityField() 
    : base(false) {
    bool constructed = false;
    try {
      // If Module1.awq or SetNativePointer throws, constructed stays false and the finally block
      // disposes the wrapper before the exception continues.
      IntPtr o = new IntPtr(Module1.awq());
      SetNativePointer(o);
      constructed = true;
    } 
    finally {
      if(!constructed) { base.Dispose(true); }
    }
  }
  #region Methods
  
  public unsafe string GetClassName() {
      global::vtkGenericInterpolatedVelocityField* cheese = Module1.awn(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // The sbyte pointer is read up to its zero terminator and copied, so the managed string does
      // not depend on the native buffer afterwards.
      sbyte* result = Module1.vo(
        (global::vtkObjectBase*)cheese);
      IntPtr ret = new IntPtr(result);
      return(Marshal.PtrToStringAnsi(ret));
  }

  public unsafe vtkGenericInterpolatedVelocityField NewInstance() {
      global::vtkGenericInterpolatedVelocityField* cheese = Module1.awn(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      global::vtkGenericInterpolatedVelocityField* result = Module1.awo(cheese);
      IntPtr ret = new IntPtr(result);
      return new vtkGenericInterpolatedVelocityField(ret, false);
  }

  public static unsafe vtkGenericInterpolatedVelocityField SafeDownCast(vtkObject o) {
      // A null o throws NullReferenceException at GetNativePointer; otherwise a null from
      // Module1.wj throws ApplicationException before Module1.awn is reached.
      global::vtkObject* cheese = Module1.wj(
        (global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      global::vtkGenericInterpolatedVelocityField* result = Module1.awn(
        (global::vtkObjectBase*)cheese);
      IntPtr ret = new IntPtr(result);
      return new vtkGenericInterpolatedVelocityField(ret, false);
  }

  public unsafe void ClearLastCell() {
      global::vtkGenericInterpolatedVelocityField* cheese = Module1.awn(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // Only the downcast pointer reaches Module1.awr; there are no arguments and no result.
      Module1.awr(cheese);
  }

  public unsafe vtkGenericAdaptorCell GetLastCell() {
      global::vtkGenericInterpolatedVelocityField* cheese = Module1.awn(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // Each call builds a fresh vtkGenericAdaptorCell around the returned pointer, even when the
      // native pointer is the same as last time.
      global::vtkGenericAdaptorCell* result = Module1.aws(cheese);
      IntPtr ret = new IntPtr(result);
      return new vtkGenericAdaptorCell(ret, false);
  }

  public unsafe void SelectVectors(string fieldName) {
      // The native call takes an sbyte pointer, so fieldName is copied to a zero-terminated ANSI
      // buffer in unmanaged memory; a null fieldName gives IntPtr.Zero.
      IntPtr nameBuffer = Marshal.StringToHGlobalAnsi(fieldName);
      sbyte* nativeName = (sbyte*)nameBuffer.ToPointer();
      global::vtkGenericInterpolatedVelocityField* cheese = Module1.awn(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // The buffer must stay allocated until this call returns, which is why it is freed only
      // afterwards.
      Module1.awp(cheese, nativeName);
      // Rebuilds the IntPtr from the raw pointer so Marshal.FreeHGlobal releases the same block
      // allocated above.
      IntPtr ret = new IntPtr(nativeName);
      Marshal.FreeHGlobal(ret);
  }
  #endregion

  #region Dispose
  /// <summary>
  /// Forwards disposing to the base; on the disposing path the call sits in a finally block that a
  /// thread abort cannot interrupt.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try { } 
      finally {
        base.Dispose(true);
      }
    }
    else {
      base.Dispose(false);
    }
  }
  #endregion
}
}
