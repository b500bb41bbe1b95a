/*
 * Wraps a native object under the vtkGenericSubdivisionErrorMetric managed base: each instance
 * method casts m_instance with Module1.awz and throws ApplicationException on null before one
 * Module1 call. SafeDownCast checks its second cast too and hands back null instead of a wrapper.
 * SetRelativeGeometricTolerance converts and checks both the dataset argument and this object
 * before its single native call.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkGeometricErrorMetric : vtkGenericSubdivisionErrorMetric {
  public vtkGeometricErrorMetric(IntPtr native, bool bConst) 
    : base(native, bConst) {
  }

  public vtkGeometricErrorMetric(bool donothing) 
    : base(donothing) {
  }

  
  public unsafe vtkGeometricErrorMetric() 
    : base(false) {
    bool constructed = false;
    try {
      // If Module1.axb or SetNativePointer throws, the finally block disposes the partly built
      // wrapper.
      IntPtr o = new IntPtr(Module1.axb());
      SetNativePointer(o);
      constructed = true;
    } 
    finally {
      if(!constructed) { base.Dispose(true); }
    }
  }
  #region Methods
  
  public unsafe string GetClassName() {
      global::vtkGeometricErrorMetric* cheese = Module1.awz(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // The returned sbyte pointer is copied into a managed string by Marshal.PtrToStringAnsi.
      sbyte* result = Module1.vo(
        (global::vtkObjectBase*)cheese);
      IntPtr ret = new IntPtr(result);
      return(Marshal.PtrToStringAnsi(ret));
  }

  public unsafe vtkGeometricErrorMetric NewInstance() {
      global::vtkGeometricErrorMetric* cheese = Module1.awz(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // Each call wraps the pointer from Module1.axa in a new managed object with bConst false.
      global::vtkGeometricErrorMetric* result = Module1.axa(cheese);
      IntPtr ret = new IntPtr(result);
      return new vtkGeometricErrorMetric(ret, false);
  }

  /// <summary>
  /// Throws when the vtkObject check fails, and returns null when the final downcast fails.
  /// </summary>
  public static unsafe vtkGeometricErrorMetric SafeDownCast(vtkObject o) {
      global::vtkObject* cheese = Module1.wj(
        (global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      global::vtkGeometricErrorMetric* result = Module1.awz(
        (global::vtkObjectBase*)cheese);
      // Checked before wrapping, so no managed object is built around a zero pointer.
      if(result == null) { 
        return null; 
      }
      IntPtr ret = new IntPtr(result);
      return new vtkGeometricErrorMetric(ret, false);
  }

  public unsafe void SetAbsoluteGeometricTolerance(double value) {
      global::vtkGeometricErrorMetric* cheese = Module1.awz(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // value goes to Module1.axc as given; no sign or range check happens here.
      Module1.axc(cheese, value);
  }

  public unsafe void SetRelativeGeometricTolerance(double value, vtkGenericDataSet ds) {
      // ds is cast to vtkObjectBase for its native pointer, so a null ds throws
      // NullReferenceException before any native call.
      IntPtr dsPointer = ((vtkObjectBase)ds).GetNativePointer();
      // The dataset is converted and checked first, so a bad ds throws before this object's own
      // pointer is touched.
      global::vtkGenericDataSet* nativeDs = Module1.avk((global::vtkObjectBase*)dsPointer.ToPointer());
      if(nativeDs == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      global::vtkGeometricErrorMetric* cheese = Module1.awz(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // value and both checked native pointers go to Module1.axd in one call.
      Module1.axd(cheese, value, nativeDs);
  }

  public unsafe int GetRelative() {
      global::vtkGeometricErrorMetric* cheese = Module1.awz(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // The int from Module1.axe comes back unchanged; this wrapper gives it no boolean or range
      // meaning.
      int result = Module1.axe(cheese);
      return result;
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
