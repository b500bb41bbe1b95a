/*
 * Wraps a native hedgehog filter. Each instance method converts m_instance through Module1.apy and
 * throws ApplicationException on null. The two SetVectorModeTo... methods then call separate entry
 * points, and GetVectorModeAsString reads a native string back. No managed field stores the mode,
 * so every read goes to the native object.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkHedgeHog : vtkPolyDataAlgorithm {
  /// <summary>
  /// Because of new, a base-typed reference calls the base GetClassName rather than this one.
  /// </summary>
  public new string GetClassName() {
   unsafe {
   global::vtkHedgeHog* cppReturn = Module1.apy(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  public new vtkHedgeHog NewInstance() {
   unsafe {
   global::vtkHedgeHog* cppReturn = Module1.apy(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkHedgeHog* __retres1 = Module1.apz(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkHedgeHog(__retres, false);
   } // unsafe
  } // method wrapper
  public static new vtkHedgeHog SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  // The Module1.apy result is wrapped with bConst false without a null check.
  global::vtkHedgeHog* __retres1 = Module1.apy(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkHedgeHog(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Makes one argument-less call to Module1.aqa, and the managed side keeps no record of it. The
  /// UseNormal setter works the same way through Module1.aqb.
  /// </summary>
  public void SetVectorModeToUseVector() {
  unsafe  {
    global::vtkHedgeHog* cppReturn = Module1.apy(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aqa(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetVectorModeToUseNormal() {
  unsafe  {
    global::vtkHedgeHog* cppReturn = Module1.apy(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aqb(cppReturn);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Copies the native char pointer from Module1.aqc into a managed string up to its first zero
  /// byte. A null pointer yields null.
  /// </summary>
  public string GetVectorModeAsString() {
   unsafe {
   global::vtkHedgeHog* cppReturn = Module1.apy(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.aqc(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  public vtkHedgeHog() : base(false) {
  unsafe  {
    
  bool __ownsThis__ = false;
try  {
    // If Module1.aqd or SetNativePointer throws, __ownsThis__ is still false and
    // base.Dispose(true) runs in the finally block.
    IntPtr tempReference = new IntPtr(Module1.aqd());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkHedgeHog(bool donothing) : base(donothing) {}
  public vtkHedgeHog(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// On the disposing path, base.Dispose(true) runs from finally; the finalizer path calls
 /// base.Dispose(false) directly.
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
 } // class vtkHedgeHog
 } // namespace
