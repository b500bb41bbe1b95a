/*
 * Wraps a native object derived from vtkExtractLevel. It adds no settings, only the name, instance
 * and cast methods. Each instance method converts m_instance through Module1.aqh and throws
 * ApplicationException if that yields null.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkHierarchicalDataExtractLevel : vtkExtractLevel {
  /// <summary>
  /// Declared new, so only a reference typed as this class reaches this version. The name comes
  /// back as an ANSI-read copy of the native string.
  /// </summary>
  public new string GetClassName() {
   unsafe {
   global::vtkHierarchicalDataExtractLevel* cppReturn = Module1.aqh(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  public new vtkHierarchicalDataExtractLevel NewInstance() {
   unsafe {
   global::vtkHierarchicalDataExtractLevel* cppReturn = Module1.aqh(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  // Wraps Module1.aqi's result in a separate managed object with bConst false.
  global::vtkHierarchicalDataExtractLevel* __retres1 = Module1.aqi(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkHierarchicalDataExtractLevel(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// A null from Module1.py raises ApplicationException. The pointer from Module1.aqh is wrapped
  /// without a null check.
  /// </summary>
  public static new vtkHierarchicalDataExtractLevel SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkHierarchicalDataExtractLevel* __retres1 = Module1.aqh(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkHierarchicalDataExtractLevel(__retres, false);
   } // unsafe
  } // method wrapper
  public vtkHierarchicalDataExtractLevel() : base(false) {
  unsafe  {
    
  bool __ownsThis__ = false;
try  {
    // Module1.aqj supplies the native pointer. A throw before __ownsThis__ is set leads the
    // finally block to call base.Dispose(true).
    IntPtr tempReference = new IntPtr(Module1.aqj());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkHierarchicalDataExtractLevel(bool donothing) : base(donothing) {}
  public vtkHierarchicalDataExtractLevel(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// Disposing runs base.Dispose(true) from finally after an empty try; otherwise
 /// base.Dispose(false) runs directly.
 /// </summary>
 protected override void Dispose(bool disposing) {
          if (disposing)
            try {
            } finally {
            base.Dispose(true);
            }
  else
    base.Dispose(false);
  }
 } // class vtkHierarchicalDataExtractLevel
 } // namespace
