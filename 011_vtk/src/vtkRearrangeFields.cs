/*
 * Wraps a native field-rearranging object in a managed class. Each public method gets the native
 * pointer through GetNativeInstance, marshals its arguments, calls one DllImport entry point and
 * returns the native result unchanged. The only shared state is the inherited native pointer,
 * which a constructor sets. Every instance method rechecks that pointer with a native downcast
 * before it is used. String arguments are copied into unmanaged ANSI memory only for the length of
 * a call, integer arguments pass straight through, and construction failure and disposal both
 * defer to the base class.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public partial class vtkRearrangeFields : vtkDataSetAlgorithm {
  /// <summary>
  /// Runs the native downcast on the inherited m_instance pointer. A zero result throws
  /// ApplicationException, so no entry point below gets a zero this-pointer from this path.
  /// </summary>
  private IntPtr GetNativeInstance() {
    IntPtr native = vtkRearrangeFields_SafeDownCast_14(m_instance);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }

  public new string GetClassName() {
    // The entry point returns a pointer to an ANSI string. PtrToStringAnsi copies it into a
    // managed string and leaves the native buffer alone; a zero pointer would give null.
    IntPtr tempReturn47 = vtkRearrangeFields_GetClassName_12(GetNativeInstance());
    string stringReturn47 = Marshal.PtrToStringAnsi(tempReturn47);
    return stringReturn47;
  }

  public new vtkRearrangeFields NewInstance() {
    IntPtr tempReturn48 = vtkRearrangeFields_NewInstance_13(GetNativeInstance());
    // The returned pointer is wrapped through the (IntPtr, bool) constructor with bConst false,
    // not the default constructor, so no second native object is created.
    vtkRearrangeFields ret = new vtkRearrangeFields(tempReturn48, false);
    return ret;
  }

  public static new vtkRearrangeFields SafeDownCast(vtkObject o) {
    // A wrapper whose native pointer is zero throws before the native downcast is tried.
    IntPtr tempInput49 = o.GetNativePointer();
    if (tempInput49 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempReturn49 = vtkRearrangeFields_SafeDownCast_14(tempInput49);
    vtkRearrangeFields ret = new vtkRearrangeFields(tempReturn49, false);
    return ret;
  }

  public int AddOperation(string operationType, string attributeType, string fromFieldLoc, string toFieldLoc) {
    IntPtr tempThis50 = GetNativeInstance();
    // StringToHGlobalAnsi allocates an unmanaged ANSI copy of each string. A null string becomes a
    // zero pointer, and FreeHGlobal accepts that without effect.
    IntPtr tempoperationType50 = Marshal.StringToHGlobalAnsi(operationType);
    IntPtr tempattributeType50 = Marshal.StringToHGlobalAnsi(attributeType);
    IntPtr tempfromFieldLoc50 = Marshal.StringToHGlobalAnsi(fromFieldLoc);
    IntPtr temptoFieldLoc50 = Marshal.StringToHGlobalAnsi(toFieldLoc);
    // The four buffers must stay allocated until this call returns, so they are freed only after
    // it.
    int tempReturn50 = vtkRearrangeFields_AddOperation_15(tempThis50, tempoperationType50,
      tempattributeType50, tempfromFieldLoc50, temptoFieldLoc50);
    // Each of the four allocations above has exactly one matching free here.
    Marshal.FreeHGlobal(tempoperationType50);
    Marshal.FreeHGlobal(tempattributeType50);
    Marshal.FreeHGlobal(tempfromFieldLoc50);
    Marshal.FreeHGlobal(temptoFieldLoc50);
    return tempReturn50;
  }

  /// <summary>
  /// Only name needs marshalling in this overload, so one buffer is allocated and freed. Overloads
  /// are picked by argument types: AddOperation(op, "x", a, b) reaches entry 16, while an int
  /// second argument, as in AddOperation(op, 3, a, b), reaches entry 17.
  /// </summary>
  public int AddOperation(int operationType, string name, int fromFieldLoc, int toFieldLoc) {
    IntPtr tempThis51 = GetNativeInstance();
    IntPtr tempname51 = Marshal.StringToHGlobalAnsi(name);
    int tempReturn51 = vtkRearrangeFields_AddOperation_16(tempThis51, operationType,
      tempname51, fromFieldLoc, toFieldLoc);
    Marshal.FreeHGlobal(tempname51);
    return tempReturn51;
  }

  /// <summary>
  /// The all-integer form needs no unmanaged buffers, so the pointer and values go to the entry
  /// point inline.
  /// </summary>
  public int AddOperation(int operationType, int attributeType, int fromFieldLoc, int toFieldLoc) {
    int tempReturn52 = vtkRearrangeFields_AddOperation_17(GetNativeInstance(), operationType,
      attributeType, fromFieldLoc, toFieldLoc);
    return tempReturn52;
  }

  /// <summary>
  /// Follows the same allocate, call, free order as the string form of AddOperation, but calls the
  /// remove entry point.
  /// </summary>
  public int RemoveOperation(string operationType, string attributeType, string fromFieldLoc, string toFieldLoc) {
    IntPtr tempThis53 = GetNativeInstance();
    IntPtr tempoperationType53 = Marshal.StringToHGlobalAnsi(operationType);
    IntPtr tempattributeType53 = Marshal.StringToHGlobalAnsi(attributeType);
    IntPtr tempfromFieldLoc53 = Marshal.StringToHGlobalAnsi(fromFieldLoc);
    IntPtr temptoFieldLoc53 = Marshal.StringToHGlobalAnsi(toFieldLoc);
    int tempReturn53 = vtkRearrangeFields_RemoveOperation_18(tempThis53, tempoperationType53,
      tempattributeType53, tempfromFieldLoc53, temptoFieldLoc53);
    Marshal.FreeHGlobal(tempoperationType53);
    Marshal.FreeHGlobal(tempattributeType53);
    Marshal.FreeHGlobal(tempfromFieldLoc53);
    Marshal.FreeHGlobal(temptoFieldLoc53);
    return tempReturn53;
  }

  public int RemoveOperation(int operationType, string name, int fromFieldLoc, int toFieldLoc) {
    IntPtr tempThis54 = GetNativeInstance();
    IntPtr tempname54 = Marshal.StringToHGlobalAnsi(name);
    int tempReturn54 = vtkRearrangeFields_RemoveOperation_19(tempThis54, operationType,
      tempname54, fromFieldLoc, toFieldLoc);
    Marshal.FreeHGlobal(tempname54);
    return tempReturn54;
  }

  public int RemoveOperation(int operationType, int attributeType, int fromFieldLoc, int toFieldLoc) {
    int tempReturn55 = vtkRearrangeFields_RemoveOperation_20(GetNativeInstance(), operationType,
      attributeType, fromFieldLoc, toFieldLoc);
    return tempReturn55;
  }

  /// <summary>
  /// Takes a single int in place of the four descriptors and passes it to the native side as is.
  /// </summary>
  public int RemoveOperation(int operationId) {
    int tempReturn56 = vtkRearrangeFields_RemoveOperation_21(GetNativeInstance(), operationId);
    return tempReturn56;
  }

  public void RemoveAllOperations() {
    vtkRearrangeFields_RemoveAllOperations_22(GetNativeInstance());
  }

  /// <summary>
  /// Builds the base with false, then creates the native object and attaches it. created becomes
  /// true only after SetNativePointer returns. If either step throws, the finally block runs
  /// base.Dispose(true) on the partly built wrapper before the exception propagates.
  /// </summary>
  public vtkRearrangeFields() : base(false) {
    bool created = false;
    try {
      IntPtr tempReturn57 = vtkRearrangeFields_vtkRearrangeFields_23();
      this.SetNativePointer(tempReturn57);
      created = true;
    }
    finally {
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  /// <summary>
  /// Hands the flag to the base constructor and creates no native object.
  /// </summary>
  public vtkRearrangeFields([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  /// <summary>
  /// Wraps an existing native pointer, as NewInstance and SafeDownCast do, and hands bConst to the
  /// base.
  /// </summary>
  public vtkRearrangeFields(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void Dispose() {
  }

  /// <summary>
  /// Holds nothing of its own to release. With disposing true, base.Dispose(true) runs in the
  /// finally block and the method returns, so base.Dispose(false) runs only when disposing is
  /// false.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if (disposing) {
      try {
      }
      finally {
        base.Dispose(true);
      }
      return;
    }
    base.Dispose(false);
  }

  /// <summary>
  /// Strings are declared as IntPtr, so the methods above control allocation and freeing. The
  /// library name comes from the VTKDOTNET_NATIVE_LIB_NAME constant.
  /// </summary>
  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_GetClassName_12")]
  private static extern IntPtr vtkRearrangeFields_GetClassName_12(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_NewInstance_13")]
  private static extern IntPtr vtkRearrangeFields_NewInstance_13(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_SafeDownCast_14")]
  private static extern IntPtr vtkRearrangeFields_SafeDownCast_14(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_AddOperation_15")]
  private static extern int vtkRearrangeFields_AddOperation_15(IntPtr pThis, IntPtr operationType, IntPtr attributeType, IntPtr fromFieldLoc, IntPtr toFieldLoc);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_AddOperation_16")]
  private static extern int vtkRearrangeFields_AddOperation_16(IntPtr pThis, int operationType, IntPtr name, int fromFieldLoc, int toFieldLoc);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_AddOperation_17")]
  private static extern int vtkRearrangeFields_AddOperation_17(IntPtr pThis, int operationType, int attributeType, int fromFieldLoc, int toFieldLoc);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_RemoveOperation_18")]
  private static extern int vtkRearrangeFields_RemoveOperation_18(IntPtr pThis, IntPtr operationType, IntPtr attributeType, IntPtr fromFieldLoc, IntPtr toFieldLoc);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_RemoveOperation_19")]
  private static extern int vtkRearrangeFields_RemoveOperation_19(IntPtr pThis, int operationType, IntPtr name, int fromFieldLoc, int toFieldLoc);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_RemoveOperation_20")]
  private static extern int vtkRearrangeFields_RemoveOperation_20(IntPtr pThis, int operationType, int attributeType, int fromFieldLoc, int toFieldLoc);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_RemoveOperation_21")]
  private static extern int vtkRearrangeFields_RemoveOperation_21(IntPtr pThis, int operationId);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_RemoveAllOperations_22")]
  private static extern void vtkRearrangeFields_RemoveAllOperations_22(IntPtr pThis);

  /// <summary>
  /// Creates the native object with no arguments; only the default constructor calls it.
  /// </summary>
  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRearrangeFields_vtkRearrangeFields_23")]
  private static extern IntPtr vtkRearrangeFields_vtkRearrangeFields_23();
}
}
