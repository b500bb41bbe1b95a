/*
 * Wraps a native graph layout filter. Each instance method converts m_instance through
 * Module1.apk, throws ApplicationException on null, and makes one native call. The default
 * constructor obtains its native object from Module1.apm, and the others hand their arguments to
 * the base class unchanged.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk{
public class vtkGraphLayoutFilter : vtkPolyDataAlgorithm {
  public new string GetClassName() {
   unsafe {
   // The typed pointer from Module1.apk is cast back to vtkObjectBase for the name lookup. The
   // char pointer that comes back is copied into a managed string.
   global::vtkGraphLayoutFilter* cppReturn = Module1.apk(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  sbyte* __retres1 = Module1.qj(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return Marshal.PtrToStringAnsi(__retres);
   } // unsafe
  } // method wrapper
  public new vtkGraphLayoutFilter NewInstance() {
   unsafe {
   global::vtkGraphLayoutFilter* cppReturn = Module1.apk(((global::vtkObjectBase*)(m_instance.ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  // The new wrapper around Module1.apl's result is built with bConst false and is separate from
  // this object.
  global::vtkGraphLayoutFilter* __retres1 = Module1.apl(cppReturn);
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGraphLayoutFilter(__retres, false);
   } // unsafe
  } // method wrapper
  /// <summary>
  /// A null o fails at GetNativePointer with NullReferenceException. A null from Module1.py raises
  /// ApplicationException, and the Module1.apk result is wrapped as returned.
  /// </summary>
  public static new vtkGraphLayoutFilter SafeDownCast(vtkObject o) {
   unsafe {
   global::vtkObject* cppReturn = Module1.py(((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer())));
  if (null == cppReturn) {
    throw new ApplicationException("Could not downcast pointer to native class."); }
  global::vtkGraphLayoutFilter* __retres1 = Module1.apk(((global::vtkObjectBase*)(cppReturn)));
   IntPtr __retres = new IntPtr(__retres1);
    return new vtkGraphLayoutFilter(__retres, false);
   } // unsafe
  } // method wrapper
  public vtkGraphLayoutFilter() : base(false) {
  unsafe  {
    
  // Stays false until SetNativePointer succeeds, so the finally block disposes the half-built
  // object only when construction failed.
  bool __ownsThis__ = false;
try  {
    IntPtr tempReference = new IntPtr(Module1.apm());
    SetNativePointer(tempReference);
    __ownsThis__ = true;
   } finally {
    if (!__ownsThis__)
      base.Dispose(true);
  } // finally
  } // unsafe
  } // constructor wrapper
  public vtkGraphLayoutFilter(bool donothing) : base(donothing) {}
  public vtkGraphLayoutFilter(IntPtr native, bool bConst) : base(native, bConst) {}
 /// <summary>
 /// When disposing is true, base.Dispose(true) runs from finally after an empty try; otherwise only
 /// base.Dispose(false) runs.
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
 } // class vtkGraphLayoutFilter
 } // namespace
