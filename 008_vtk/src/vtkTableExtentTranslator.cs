/*
 * Wraps a native extent-translator subclass, exposing its class name, a new instance, a cast from
 * vtkObject and a piece-count setter. Each instance method passes m_instance through Module1.bmb
 * and throws ApplicationException on a zero result before making its single native call. The
 * default constructor allocates the native object and stores its pointer, disposing the base if
 * that fails.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public class vtkTableExtentTranslator : vtkExtentTranslator {
  public unsafe string GetClassName() {
    global::vtkTableExtentTranslator* __result0;
     nint __intPtr0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmb((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* __ret = 
      global::Module1.wg((global::vtkObjectBase*)__result0);
      __intPtr0 = new IntPtr(__ret);
      return Marshal.PtrToStringAnsi(__intPtr0);
    } while (false);
  }
  public unsafe vtkTableExtentTranslator NewInstance() {
    global::vtkTableExtentTranslator* __result0;
     nint __intPtr0;
    vtkTableExtentTranslator __result1;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmb((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkTableExtentTranslator* __ret = 
      Module1.
      bmc(__result0);
      __intPtr0 = new IntPtr(__ret);
      __result1 = new vtkTableExtentTranslator(__intPtr0, false);
      return __result1;
    } while (false);
  }
  /// <summary>
  /// Only the vtkObject check can throw. The pointer from bmb is wrapped without a zero test, so
  /// this method never returns null, and a null o throws NullReferenceException at
  /// GetNativePointer.
  /// </summary>
  public static unsafe vtkTableExtentTranslator SafeDownCast(vtkObject o) {
    global::vtkObject* __result0;
     nint __intPtr0;
    vtkTableExtentTranslator __result1;
    do {
      IntPtr __1 = o.GetNativePointer();
      __result0 = global::Module1.
      xc((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkTableExtentTranslator* __ret = 
      Module1.
      bmb((global::vtkObjectBase*)__result0);
      __intPtr0 = new IntPtr(__ret);
      __result1 = new vtkTableExtentTranslator(__intPtr0, false);
      return __result1;
    } while (false);
  }
  /// <summary>
  /// pieces is forwarded unchanged, so zero or negative values are not rejected on the managed
  /// side.
  /// </summary>
  public unsafe void SetNumberOfPiecesInTable(int pieces) {
    global::vtkTableExtentTranslator* __result0;
    do {
      IntPtr __1 = m_instance;
      __result0 = Module1.
      bmb((global::vtkObjectBase*)__1.ToPointer());
      if ((IntPtr) __result0 == IntPtr.Zero)
          throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.
      bme(__result0, pieces);
    } while (false);
  }
  /// <summary>
  /// If allocation or SetNativePointer throws, the finally block disposes the base, so no
  /// half-built wrapper is left holding state.
  /// </summary>
  public unsafe vtkTableExtentTranslator() : base(false) {
    bool __defaultCTorSucceeded = false;
    try {
      nint __intPtr0 = new IntPtr(Module1.
      bmd());
      SetNativePointer(__intPtr0);
      __defaultCTorSucceeded = true;
    } finally {
      if (!__defaultCTorSucceeded)
          base.Dispose(true);
    }
  }
  public vtkTableExtentTranslator([MarshalAs(UnmanagedType.U1)] bool donothing):
    base(donothing){
  }
  /// <summary>
  /// Wraps an existing native pointer without allocating a new one.
  /// </summary>
  public vtkTableExtentTranslator(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {
  }
  /// <summary>
  /// Forwards disposing unchanged in both branches.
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
