/*
 * Wraps a native object derived from vtkExtractDataSets, with the usual conversion, name, instance
 * and cast methods. Each instance method converts m_instance through Module1.aqe and throws
 * ApplicationException when that yields null. Only the parameterless constructor obtains a new
 * native object, from Module1.aqg.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkHierarchicalDataExtractDataSets : vtkExtractDataSets {
  /// <summary>
  /// Hides the base GetClassName. The returned native string is copied into a managed string with
  /// Marshal.PtrToStringAnsi.
  /// </summary>
  public new string GetClassName() {
   unsafe {
   global::vtkHierarchicalDataExtractDataSets* cppReturn = Module1.aqe(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Module1.aqf's pointer goes into a fresh wrapper with bConst false, so the caller holds a
  /// different managed object from this one.
  /// </summary>
  public new vtkHierarchicalDataExtractDataSets NewInstance() {
   unsafe {
   global::vtkHierarchicalDataExtractDataSets* cppReturn = Module1.aqe(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkHierarchicalDataExtractDataSets* __retres1 = Module1.aqf(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkHierarchicalDataExtractDataSets(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// A null o throws NullReferenceException at GetNativePointer. After the null-checked Module1.py
  /// step, the Module1.aqe result is wrapped unchecked.
  /// </summary>
  public static new vtkHierarchicalDataExtractDataSets SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkHierarchicalDataExtractDataSets* __retres1 = Module1.aqe(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkHierarchicalDataExtractDataSets(__retres, false);
   } // unsafe
  } // method wrapper
  public vtkHierarchicalDataExtractDataSets() : base(false) {
  unsafe  {
    
  bool __ownsThis__ = false;
// __ownsThis__ is set last, so a throw from Module1.aqg or SetNativePointer makes the finally
// block call base.Dispose(true).
try  {
    IntPtr tempReference = new IntPtr(Module1.aqg());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkHierarchicalDataExtractDataSets(bool donothing) : base(donothing) {}
  public vtkHierarchicalDataExtractDataSets(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// base.Dispose(true) in finally runs whatever the try block does.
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
 } // class vtkHierarchicalDataExtractDataSets
 } // namespace
