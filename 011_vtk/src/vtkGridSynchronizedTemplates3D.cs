/*
 * Wraps a native contouring filter. Each method converts m_instance through Module1.apn, throws
 * ApplicationException on null, and forwards one call. Contour values, their count and a memory
 * limit pass straight through without managed checks, so the native object holds all settings. The
 * execute extent comes back as a managed copy. SafeDownCast here differs from its neighbours by
 * returning null instead of a wrapper when the final conversion fails.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkGridSynchronizedTemplates3D : vtkPolyDataAlgorithm {
  public new string GetClassName() {
   unsafe {
   global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  public new vtkGridSynchronizedTemplates3D NewInstance() {
   unsafe {
   global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkGridSynchronizedTemplates3D* __retres1 = Module1.apo(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGridSynchronizedTemplates3D(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Two conversions run in order. A null from Module1.py throws ApplicationException, but a null
  /// from Module1.apn returns null to the caller, who must check for it.
  /// </summary>
  public static new vtkGridSynchronizedTemplates3D SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkGridSynchronizedTemplates3D* __retres1 = Module1.apn(((global::vtkObjectBase*)(cppReturn)));
  if (null == __retres1) {
    return null; }
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGridSynchronizedTemplates3D(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Neither i nor value is range-checked here; both go to Module1.app exactly as given.
  /// </summary>
  public void SetValue(int i, double value) {
  unsafe  {
    global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.app(cppReturn, i, value);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Returns whatever double Module1.apq gives for index i. The managed side does no bounds check
  /// and keeps no cache.
  /// </summary>
  public double GetValue(int i) {
  unsafe  {
    global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  double __ret = Module1.apq(cppReturn, i);
      return __ret;
   } // unsafe
  } // method wrapper
  /// <summary>
  /// number is forwarded unchanged to Module1.aps. Zero and negative values get no managed check.
  /// </summary>
  public void SetNumberOfContours(int number) {
  unsafe  {
    global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aps(cppReturn, number);
   } // unsafe
  } // method wrapper
  public int GetNumberOfContours() {
  unsafe  {
    global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  int __ret = Module1.apt(cppReturn);
      return __ret;
   } // unsafe
  } // method wrapper
  /// <summary>
  /// The three arguments go to Module1.apu as given. No managed check orders rangeStart and
  /// rangeEnd or rejects a zero or negative count.
  /// </summary>
  public void GenerateValues(int numContours, double rangeStart, double rangeEnd) {
  unsafe  {
    global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.apu(cppReturn, numContours, rangeStart, rangeEnd);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Copies exactly six ints from the returned native pointer into a new array. Writing to the
  /// array leaves the native extent unchanged, and each call returns a fresh copy.
  /// </summary>
  public int[] GetExecuteExtent() {
  unsafe  {
    global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  int* __ret = Module1.apv(cppReturn);
      int[] __retArray = new int[6]; for (uint i=0;i < 6;i++) __retArray[i] = *(__ret+i); return __retArray;
   } // unsafe
  } // method wrapper
  /// <summary>
  /// limit is forwarded to Module1.apx unchanged.
  /// </summary>
  public void SetInputMemoryLimit(int limit) {
  unsafe  {
    global::vtkGridSynchronizedTemplates3D* cppReturn = Module1.apn(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.apx(cppReturn, limit);
   } // unsafe
  } // method wrapper
  public vtkGridSynchronizedTemplates3D() : base(false) {
  unsafe  {
    
  bool __ownsThis__ = false;
try  {
    // Module1.apw supplies the native object. If it or SetNativePointer throws, the finally block
    // disposes the base with true.
    IntPtr tempReference = new IntPtr(Module1.apw());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkGridSynchronizedTemplates3D(bool donothing) : base(donothing) {}
  public vtkGridSynchronizedTemplates3D(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// The base call sits in finally, so nothing added to the try block can skip it.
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
 } // class vtkGridSynchronizedTemplates3D
 } // namespace
