/*
 * Wraps a native visibility-constraint object so managed code can query and change it. Every
 * instance method reads the native pointer held in m_instance and passes it through Module1.blq.
 * If that returns zero it throws ApplicationException; otherwise it makes one Module1 call with
 * its arguments unchanged. Methods that take another wrapper check that argument the same way
 * before checking this instance, so a bad argument fails before this object is touched. The
 * default constructor allocates the native object and stores its pointer, while the other two
 * constructors take an existing pointer or defer entirely to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public class vtkStructuredVisibilityConstraint : vtkObject {
  /// <summary>
  /// The pointer checked by blq is handed to wg, and the returned char pointer is read as a
  /// null-terminated ANSI string; a zero pointer there gives null rather than an exception.
  /// </summary>
  public unsafe string GetClassName() {
    global::vtkStructuredVisibilityConstraint* __result0;
     nint __intPtr0;
    // The do/while(false) block runs exactly once, because every path inside it returns or throws.
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      blq((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* __ret = 
      global::Module1.wg((global::vtkObjectBase*)__result0);
      __intPtr0 = new IntPtr(__ret);
      return Marshal.PtrToStringAnsi(__intPtr0);
    } while (false);
  }
  /// <summary>
  /// The pointer returned by blr is wrapped in a new managed object through the (nint, bool)
  /// constructor with false as the flag, so the result is a separate wrapper from this one.
  /// </summary>
  public unsafe vtkStructuredVisibilityConstraint NewInstance() {
    global::vtkStructuredVisibilityConstraint* __result0;
     nint __intPtr0;
    vtkStructuredVisibilityConstraint __result1;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      blq((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkStructuredVisibilityConstraint* __ret = 
      Module1.
      blr(__result0);
      __intPtr0 = new IntPtr(__ret);
      __result1 = new vtkStructuredVisibilityConstraint(__intPtr0, false);
      return __result1;
    } while (false);
  }
  /// <summary>
  /// A type mismatch returns null. A null o throws NullReferenceException when its pointer is
  /// read.
  /// </summary>
  public static unsafe vtkStructuredVisibilityConstraint SafeDownCast(vtkObject o) {
    global::vtkObject* __result0;
     nint __intPtr0;
    vtkStructuredVisibilityConstraint __result1;
    do {
      // The object is first checked as a vtkObject, which throws on failure, and then as this
      // type, which returns null on failure.
      IntPtr __1 = o.GetNativePointer();
      __result0 = global::Module1.
      xc((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkStructuredVisibilityConstraint* __ret = 
      Module1.
      blq((global::vtkObjectBase*)__result0);
      if ((IntPtr) __ret == IntPtr.Zero)
          return null;
      __intPtr0 = new IntPtr(__ret);
      __result1 = new vtkStructuredVisibilityConstraint(__intPtr0, false);
      return __result1;
    } while (false);
  }
  /// <summary>
  /// The native byte is returned as is, not converted to bool, and id is forwarded without any
  /// range check here.
  /// </summary>
  public unsafe byte IsVisible(int id) {
    global::vtkStructuredVisibilityConstraint* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      blq((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      byte __ret = global::Module1.
      blt(__result0, id);
      return __ret;
    } while (false);
  }
  /// <summary>
  /// Blank and UnBlank forward id unchanged with no range check on this side, and an unusable this
  /// pointer throws before the native call is made.
  /// </summary>
  public unsafe void Blank(int id) {
    global::vtkStructuredVisibilityConstraint* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      blq((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      blu(__result0, id);
    } while (false);
  }
  public unsafe void UnBlank(int id) {
    global::vtkStructuredVisibilityConstraint* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      blq((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      blv(__result0, id);
    } while (false);
  }
  /// <summary>
  /// vis is checked before this instance, so a bad array throws without touching this object; a
  /// null vis throws NullReferenceException at GetNativePointer.
  /// </summary>
  public unsafe void SetVisibilityById(vtkUnsignedCharArray vis) {
    global::vtkStructuredVisibilityConstraint* __result0;
    do {
      IntPtr __1 = vis.GetNativePointer();
      global::vtkUnsignedCharArray* __result1 = global::Module1.auj((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result1 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr __2 = m_instance;
      __result0 = Module1.
      blq((global::vtkObjectBase*)__2.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      // The native call receives this object first and the array second.
      Module1.
      bly(__result0, __result1);
    } while (false);
  }
  /// <summary>
  /// src is resolved and checked before this object, then the native call gets this object as the
  /// first argument and src as the second. A null src throws NullReferenceException before any
  /// native call.
  /// </summary>
  public unsafe void ShallowCopy(vtkStructuredVisibilityConstraint src) {
    global::vtkStructuredVisibilityConstraint* __result1;
    do {
      IntPtr __2 = src.GetNativePointer();
      __result1 = Module1.
      blq((global::vtkObjectBase*)__2.ToPointer());
      if ((IntPtr) __result1 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr __3 = m_instance;
      global::vtkStructuredVisibilityConstraint* __result2 = Module1.
      blq((global::vtkObjectBase*)__3.ToPointer());
      if ((IntPtr) __result2 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      blz(__result2, __result1);
    } while (false);
  }
  /// <summary>
  /// Same order as ShallowCopy: src is checked first, then this object, and bma is called with this
  /// object first and src second.
  /// </summary>
  public unsafe void DeepCopy(vtkStructuredVisibilityConstraint src) {
    global::vtkStructuredVisibilityConstraint* __result1;
    do {
      IntPtr __2 = src.GetNativePointer();
      __result1 = Module1.
      blq((global::vtkObjectBase*)__2.ToPointer());
      if ((IntPtr) __result1 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr __3 = m_instance;
      global::vtkStructuredVisibilityConstraint* __result2 = Module1.
      blq((global::vtkObjectBase*)__3.ToPointer());
      if ((IntPtr) __result2 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      bma(__result2, __result1);
    } while (false);
  }
  /// <summary>
  /// Returns the native byte unchanged.
  /// </summary>
  public unsafe byte IsConstrained() {
    global::vtkStructuredVisibilityConstraint* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      blq((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      byte __ret = global::Module1.
      bls(__result0);
      return __ret;
    } while (false);
  }
  /// <summary>
  /// The base is built with false, then the native object is allocated and its pointer stored. If
  /// either step throws, the flag stays false and the finally block disposes the half-built base
  /// before the exception propagates.
  /// </summary>
  public unsafe vtkStructuredVisibilityConstraint() : base(false) {
    bool __defaultCTorSucceeded = false;
    try {
      nint __intPtr0 = new IntPtr(Module1.
      blx());
      SetNativePointer(__intPtr0);
      __defaultCTorSucceeded = true;
    } finally {
      if (!__defaultCTorSucceeded)
          base.Dispose(true);
    }
  }
  /// <summary>
  /// Passes the flag straight to the base and allocates nothing, so this constructor sets no native
  /// pointer itself.
  /// </summary>
  public vtkStructuredVisibilityConstraint([MarshalAs(UnmanagedType.U1)] bool donothing):
    base(donothing){
  }
  /// <summary>
  /// Wraps an existing native pointer; the pointer and flag go unchanged to the base constructor.
  /// </summary>
  public vtkStructuredVisibilityConstraint(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {
  }
  /// <summary>
  /// Both branches forward the same disposing value to the base, and this class has no fields of
  /// its own to release.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if (disposing) {
      base.Dispose(true);
      return;
    }
    base.Dispose(false);
  }
  
};
}
