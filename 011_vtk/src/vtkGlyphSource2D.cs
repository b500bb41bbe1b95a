/*
 * Gives managed code a handle on a native glyph source object. Every instance method except
 * Dispose passes the stored m_instance pointer through Module1.aop and throws ApplicationException
 * if that gives null. It then makes a single Module1 call with the typed pointer. The thirteen
 * SetGlyphTypeTo... methods take no arguments and keep no managed state, and each calls its own
 * entry point. The parameterless constructor gets a native pointer from Module1.ape and attaches
 * it; the other constructors and Dispose defer to the base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkGlyphSource2D : vtkPolyDataAlgorithm {
  /// <summary>
  /// Declared with new, so it hides the base GetClassName rather than overriding it: a call through
  /// a base-class reference runs the base version. The returned sbyte pointer is read by
  /// Marshal.PtrToStringAnsi up to its first zero byte; a null pointer gives a null string.
  /// </summary>
  public new string GetClassName() {
   unsafe {
   global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  // A null here means the stored pointer could not be taken as this native type, so the call stops
  // with ApplicationException rather than passing null on.
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Wraps the pointer returned by Module1.aoq in a new managed vtkGlyphSource2D with bConst false;
  /// the caller gets a separate wrapper, not this instance.
  /// </summary>
  public new vtkGlyphSource2D NewInstance() {
   unsafe {
   global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkGlyphSource2D* __retres1 = Module1.aoq(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGlyphSource2D(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Runs two steps on the argument's native pointer: Module1.py, whose null result throws, then
  /// Module1.aop, whose result is wrapped. A null o throws NullReferenceException at
  /// GetNativePointer before any native call.
  /// </summary>
  public static new vtkGlyphSource2D SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkGlyphSource2D* __retres1 = Module1.aop(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGlyphSource2D(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// Returns nothing and records nothing in a managed field, so the chosen glyph type exists only
  /// on the native object.
  /// </summary>
  public void SetGlyphTypeToNone() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aor(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToVertex() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aos(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToDash() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aot(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToCross() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aou(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToThickCross() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aov(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToTriangle() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aow(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToSquare() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aox(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToCircle() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aoy(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToDiamond() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.aoz(cppReturn);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// The four arrow variants use four separate entry points, apa to apd. The managed side keeps no
  /// state between these calls, so their order reaches the native object unchanged.
  /// </summary>
  public void SetGlyphTypeToArrow() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.apa(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToThickArrow() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.apb(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToHookedArrow() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.apc(cppReturn);
   } // unsafe
  } // method wrapper
  public void SetGlyphTypeToEdgeArrow() {
  unsafe  {
    global::vtkGlyphSource2D* cppReturn = Module1.aop(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  Module1.apd(cppReturn);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// __ownsThis__ becomes true only after both Module1.ape and SetNativePointer return. If either
  /// throws, the finally block runs base.Dispose(true) before the exception leaves the constructor.
  /// </summary>
  public vtkGlyphSource2D() : base(false) {
  unsafe  {
    
  bool __ownsThis__ = false;
try  {
    IntPtr tempReference = new IntPtr(Module1.ape());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkGlyphSource2D(bool donothing) : base(donothing) {}
  /// <summary>
  /// NewInstance and SafeDownCast use this constructor to wrap a pointer they already hold, always
  /// with bConst false.
  /// </summary>
  public vtkGlyphSource2D(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// Any code placed in the empty try cannot stop base.Dispose(true) from running, because that call
 /// sits in finally. The finalizer path passes false instead.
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
 } // class vtkGlyphSource2D
 } // namespace
