/*
 * Wraps a native gradient filter for managed code. Each instance method converts m_instance
 * through Module1.apf and throws ApplicationException if that gives null, and then forwards one
 * call. Only the parameterless constructor obtains a new native object, from Module1.aph.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkGradientFilter : vtkDataSetAlgorithm {
  /// <summary>
  /// Hides rather than overrides the base GetClassName. The native string is copied into a managed
  /// string by Marshal.PtrToStringAnsi.
  /// </summary>
  public new string GetClassName() {
   unsafe {
   global::vtkGradientFilter* cppReturn = Module1.apf(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  public new vtkGradientFilter NewInstance() {
   unsafe {
   global::vtkGradientFilter* cppReturn = Module1.apf(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkGradientFilter* __retres1 = Module1.apg(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGradientFilter(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Takes o's native pointer through Module1.py, which must not give null, and then through
  /// Module1.apf. It wraps the result without checking it for null.
  /// </summary>
  public static new vtkGradientFilter SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkGradientFilter* __retres1 = Module1.apf(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGradientFilter(__retres, false);
   } // unsafe
  } // method wrapper
  public vtkGradientFilter() : base(false) {
  unsafe  {
    
  bool __ownsThis__ = false;
try  {
    // If Module1.aph or SetNativePointer throws, __ownsThis__ stays false and the finally block
    // calls base.Dispose(true).
    IntPtr tempReference = new IntPtr(Module1.aph());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkGradientFilter(bool donothing) : base(donothing) {}
  public vtkGradientFilter(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// base.Dispose(true) sits in finally, so it runs whatever the try block does.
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
 } // class vtkGradientFilter
 } // namespace
