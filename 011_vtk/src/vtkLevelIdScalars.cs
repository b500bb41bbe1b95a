/*
 * Wraps a native object derived from vtkHierarchicalBoxDataSetAlgorithm. Each instance method
 * converts m_instance through Module1.axc and throws ApplicationException if that yields null.
 * Dispose calls ReleaseManaged before handing off to the base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkLevelIdScalars : vtkHierarchicalBoxDataSetAlgorithm {
  /// <summary>
  /// Hides the base GetClassName. The native name is copied with Marshal.PtrToStringAnsi, and a
  /// null pointer gives null.
  /// </summary>
  public new string GetClassName() {
   unsafe {
   global::vtkLevelIdScalars* cppReturn = Module1.axc(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  public new vtkLevelIdScalars NewInstance() {
   unsafe {
   global::vtkLevelIdScalars* cppReturn = Module1.axc(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  // The pointer from Module1.axd is wrapped with bConst false, so the caller gets a new managed
  // object.
  global::vtkLevelIdScalars* __retres1 = Module1.axd(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkLevelIdScalars(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Runs o's native pointer through Module1.py, which must not give null, then through
  /// Module1.axc. The result is wrapped without a null check.
  /// </summary>
  public static new vtkLevelIdScalars SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkLevelIdScalars* __retres1 = Module1.axc(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkLevelIdScalars(__retres, false);
   } // unsafe
  } // method wrapper
  public vtkLevelIdScalars() : base(false) {
  unsafe  {
    
  bool __ownsThis__ = false;
try  {
    // If Module1.axe or SetNativePointer throws, __ownsThis__ is still false and the finally block
    // runs base.Dispose(true).
    IntPtr tempReference = new IntPtr(Module1.axe());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkLevelIdScalars(bool donothing) : base(donothing) {}
  public vtkLevelIdScalars(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// Called only from Dispose on the disposing path, before the base class is disposed.
 /// </summary>
 private  void ReleaseManaged() {
}
 /// <summary>
 /// ReleaseManaged runs inside try, so base.Dispose(true) still runs in finally if it throws. The
 /// finalizer path skips ReleaseManaged and calls base.Dispose(false).
 /// </summary>
 protected override void Dispose(bool disposing) {
          if (disposing)
            try {
              ReleaseManaged();
            } finally {
            base.Dispose(true);
            }
  else
    base.Dispose(false);
  }
 } // class vtkLevelIdScalars
 } // namespace
