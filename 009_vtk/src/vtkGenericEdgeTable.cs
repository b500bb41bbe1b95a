/*
 * Wraps a native object in a managed class whose instance methods all follow one pattern: cast the
 * stored m_instance pointer through Module1.avv, throw ApplicationException if that yields null,
 * then forward the caller's arguments unchanged to a single Module1 call and return its result as
 * is. The parameterless constructor creates the native object and stores its pointer with
 * SetNativePointer, and every later method depends on that pointer. NewInstance and SafeDownCast
 * wrap the pointers they get back in new managed objects through the (IntPtr, bool) constructor,
 * always passing false for bConst.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkGenericEdgeTable : vtkObject {
  /// <summary>
  /// Wraps an existing native pointer without creating a native object; native and bConst go
  /// straight to the base class.
  /// </summary>
  public vtkGenericEdgeTable(IntPtr native, bool bConst) 
    : base(native, bConst) {
  }

  /// <summary>
  /// Only the base constructor runs here, and no native pointer is set by this class.
  /// </summary>
  public vtkGenericEdgeTable(bool donothing) 
    : base(donothing) {
  }

  
  public unsafe vtkGenericEdgeTable() 
    : base(false) {
    // Stays false unless both the native creation and SetNativePointer finish, so the finally
    // block can tell a failed construction from a good one.
    bool constructed = false;
    try {
      IntPtr o = new IntPtr(Module1.avx());
      SetNativePointer(o);
      constructed = true;
    } 
    finally {
      // The exception still propagates on failure, but base.Dispose(true) runs first so the
      // half-built wrapper is released.
      if(!constructed) { base.Dispose(true); }
    }
  }
  #region Methods
  
  /// <summary>
  /// After the downcast check, the sbyte pointer from Module1.vo is copied into a managed string by
  /// Marshal.PtrToStringAnsi, which reads up to the terminating zero byte and returns null for a
  /// zero pointer.
  /// </summary>
  public unsafe string GetClassName() {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      // The same check opens every instance method here: a failed downcast throws instead of
      // passing a null native pointer on to Module1.
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      sbyte* result = Module1.vo(
        (global::vtkObjectBase*)cheese);
      IntPtr ret = new IntPtr(result);
      return(Marshal.PtrToStringAnsi(ret));
  }

  public unsafe vtkGenericEdgeTable NewInstance() {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      // Module1.avw receives the downcast pointer, and each call builds a fresh managed wrapper
      // around what it returns.
      global::vtkGenericEdgeTable* result = Module1.avw(cheese);
      IntPtr ret = new IntPtr(result);
      return new vtkGenericEdgeTable(ret, false);
  }

  /// <summary>
  /// Works in two steps: o's native pointer is passed to Module1.wj, whose null result throws, and
  /// the non-null pointer then goes through Module1.avv, the same call the instance methods use. A
  /// null o fails earlier, with NullReferenceException from GetNativePointer.
  /// </summary>
  public static unsafe vtkGenericEdgeTable SafeDownCast(vtkObject o) {
      global::vtkObject* cheese = Module1.wj(
        (global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      global::vtkGenericEdgeTable* result = Module1.avv(
        (global::vtkObjectBase*)cheese);
      IntPtr ret = new IntPtr(result);
      return new vtkGenericEdgeTable(ret, false);
  }

  public unsafe void InsertEdge(int e1, int e2, int cellId, int @ref) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      Module1.avy(cheese, e1, e2, cellId, @ref);
  }

  /// <summary>
  /// Returns the int from Module1.avz as is; no range or meaning is given to it here.
  /// </summary>
  public unsafe int RemoveEdge(int e1, int e2) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      int result = Module1.avz(cheese, e1, e2);
      return result;
  }

  /// <summary>
  /// All three arguments pass to Module1.awb unchanged and its int result comes back untouched.
  /// </summary>
  public unsafe int IncrementEdgeReferenceCount(int e1, int e2, int cellId) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      int result = Module1.awb(cheese, e1, e2, cellId);
      return result;
  }

  /// <summary>
  /// Same shape as RemoveEdge: two ints in, the int from Module1.awc out.
  /// </summary>
  public unsafe int CheckEdgeReferenceCount(int e1, int e2) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      int result = Module1.awc(cheese, e1, e2);
      return result;
  }

  /// <summary>
  /// start reaches Module1.awd without any check, so zero or negative values pass through as given.
  /// </summary>
  public unsafe void Initialize(int start) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      Module1.awd(cheese, start);
  }

  public unsafe int GetNumberOfComponents() {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      int result = Module1.awe(cheese);
      return result;
  }

  /// <summary>
  /// count is forwarded without checking; a zero or negative value reaches Module1.awf unchanged.
  /// </summary>
  public unsafe void SetNumberOfComponents(int count) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      Module1.awf(cheese, count);
  }

  /// <summary>
  /// ptId passes to Module1.awg unchanged and its int result is returned directly.
  /// </summary>
  public unsafe int CheckPoint(int ptId) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      int result = Module1.awg(cheese, ptId);
      return result;
  }

  public unsafe void RemovePoint(int ptId) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      Module1.awj(cheese, ptId);
  }

  public unsafe void IncrementPointReferenceCount(int ptId) {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      Module1.awk(cheese, ptId);
  }

  /// <summary>
  /// Takes no arguments and returns nothing; only the downcast pointer reaches Module1.awl.
  /// </summary>
  public unsafe void DumpTable() {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      Module1.awl(cheese);
  }

  public unsafe void LoadFactor() {
      global::vtkGenericEdgeTable* cheese = Module1.avv(
        (global::vtkObjectBase*)m_instance.ToPointer());
      if(cheese == null) { 
        throw new ApplicationException("Could not downcast pointer to native class."); 
      }
      Module1.awm(cheese);
  }
  #endregion

  #region Dispose
  /// <summary>
  /// Both branches forward the disposing flag to base.Dispose; on the disposing path the call sits
  /// in a finally block behind an empty try, so a thread abort cannot interrupt it midway.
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
