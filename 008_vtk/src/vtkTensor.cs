/*
 * Wraps a native tensor object whose components are addressed by two integer indices. Every
 * instance method resolves m_instance through Module1.bmf and throws ApplicationException on a
 * zero result. Only then does it make one native call with its arguments unchanged. DeepCopy
 * checks its argument before this instance. The default constructor allocates the native object
 * and disposes the base if storing the pointer fails.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public class vtkTensor : vtkObject {
  public unsafe string GetClassName() {
    global::vtkTensor* __result0;
     nint __intPtr0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmf((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* __ret = 
      global::Module1.wg((global::vtkObjectBase*)__result0);
      __intPtr0 = new IntPtr(__ret);
      return Marshal.PtrToStringAnsi(__intPtr0);
    } while (false);
  }
  public unsafe vtkTensor NewInstance() {
    global::vtkTensor* __result0;
     nint __intPtr0;
    vtkTensor __result1;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmf((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkTensor* __ret = 
      Module1.
      bmg(__result0);
      __intPtr0 = new IntPtr(__ret);
      __result1 = new vtkTensor(__intPtr0, false);
      return __result1;
    } while (false);
  }
  /// <summary>
  /// Only the vtkObject check can throw. The pointer from bmf is wrapped without a zero test, so
  /// this method never returns null, and a null o throws NullReferenceException at
  /// GetNativePointer.
  /// </summary>
  public static unsafe vtkTensor SafeDownCast(vtkObject o) {
    global::vtkObject* __result0;
     nint __intPtr0;
    vtkTensor __result1;
    do {
      IntPtr __1 = o.GetNativePointer();
      __result0 = global::Module1.
      xc((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkTensor* __ret = 
      Module1.
      bmf((global::vtkObjectBase*)__result0);
      __intPtr0 = new IntPtr(__ret);
      __result1 = new vtkTensor(__intPtr0, false);
      return __result1;
    } while (false);
  }
  /// <summary>
  /// Nothing changes on the managed side; all the work is in the native call.
  /// </summary>
  public unsafe void Initialize() {
    global::vtkTensor* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmf((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      bmk(__result0);
    } while (false);
  }
  /// <summary>
  /// i and j go to the native call unchanged with no bounds check here; for example,
  /// GetComponent(1, 2) passes 1 and 2 as they are.
  /// </summary>
  public unsafe double GetComponent(int i, int j) {
    global::vtkTensor* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmf((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      double __ret = global::Module1.
      bmh(__result0, i, j);
      return __ret;
    } while (false);
  }
  /// <summary>
  /// SetComponent and AddComponent take their arguments in the same order, i, j, then the value,
  /// and differ only in the native function they call.
  /// </summary>
  public unsafe void SetComponent(int i, int j, double v) {
    global::vtkTensor* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmf((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      bmi(__result0, i, j, v);
    } while (false);
  }
  public unsafe void AddComponent(int i, int j, double v) {
    global::vtkTensor* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmf((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      bmj(__result0, i, j, v);
    } while (false);
  }
  /// <summary>
  /// t is checked before this object, so a bad source throws without calling bml. The native call
  /// gets this object first and t second, and a null t throws NullReferenceException at
  /// GetNativePointer.
  /// </summary>
  public unsafe void DeepCopy(vtkTensor t) {
    global::vtkTensor* __result1;
    do {
      IntPtr __2 = t.GetNativePointer();
      __result1 = Module1.
      bmf((global::vtkObjectBase*)__2.ToPointer());
      if ((IntPtr) __result1 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr __3 = m_instance;
      global::vtkTensor* __result2 = Module1.
      bmf((global::vtkObjectBase*)__3.ToPointer());
      if ((IntPtr) __result2 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      bml(__result2, __result1);
    } while (false);
  }
  /// <summary>
  /// If allocation or SetNativePointer throws, the flag stays false and the finally block disposes
  /// the base before the exception propagates.
  /// </summary>
  public unsafe vtkTensor() : base(false) {
    bool __defaultCTorSucceeded = false;
    try {
      nint __intPtr0 = new IntPtr(Module1.
      bmm());
      SetNativePointer(__intPtr0);
      __defaultCTorSucceeded = true;
    } finally {
      if (!__defaultCTorSucceeded)
          base.Dispose(true);
    }
  }
  /// <summary>
  /// Allocates nothing and passes the flag straight to the base.
  /// </summary>
  public vtkTensor([MarshalAs(UnmanagedType.U1)] bool donothing):
    base(donothing){
  }
  public vtkTensor(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {
  }
  /// <summary>
  /// Forwards disposing unchanged in both branches, since this class has no fields of its own.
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
