/*
 * Wraps a native filter whose inputs and outputs are data objects, using the same call pattern as
 * the other wrappers. Each method re-casts m_instance with NativeSafeDownCast, throws
 * ApplicationException on zero, and then calls a vtkFilteringCSharp export. GetOutput and GetInput
 * return new vtkDataObject wrappers around whatever pointer the native side hands back. SetInput
 * and AddInput take managed data objects, reduce each one to a native pointer vetted by the
 * data-object-level cast, and pass that pointer, with the optional index, to the native filter.
 * The overloads that take no index bind to separate _02 exports.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk {

/**
 * @class   vtkPiecewiseFunctionAlgorithm
 * @brief   superclass for vtk colors mapping filters
 *
 * vtkPiecewiseFunctionAlgorithm is a superclass for filters that
 * generate piecewise functions.
 *
 * @sa
 * vtkPiecewiseFunction vtkAlgorithm
*/


public class vtkPiecewiseFunctionAlgorithm : vtkAlgorithm {
  /// <summary>
  /// Reads the native class name and copies it into a managed string with Marshal.PtrToStringAnsi.
  /// </summary>
  public new string GetClassName() {
    string ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr ptr = NativeGetClassName(mthobj);
    ret = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr);
    return ret;
  }

  /// <summary>
  /// Wraps the pointer of a new native instance of the same class, passing false as the second
  /// constructor argument.
  /// </summary>
  public new vtkPiecewiseFunctionAlgorithm NewInstance() {
    vtkPiecewiseFunctionAlgorithm ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeNewInstance(mthobj);
    ret = new vtkPiecewiseFunctionAlgorithm(result, false);
    return ret;
  }

  /// <summary>
  /// Checks the pointer of o with the generic object cast first, and only a nonzero result reaches
  /// this class's own cast before it is wrapped.
  /// </summary>
  public static new vtkPiecewiseFunctionAlgorithm SafeDownCast(vtkObject o) {
    vtkPiecewiseFunctionAlgorithm ret;
    IntPtr temp0 = ((vtkObjectBase)o).GetNativePointer();
    IntPtr temp1 = NativeObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeSafeDownCast(temp1);
    ret = new vtkPiecewiseFunctionAlgorithm(result, false);
    return ret;
  }

  /// <summary>
  /// The result is always wrapped as a plain vtkDataObject whatever its native class. Each call
  /// builds a new managed wrapper, so a caller that needs a more specific data type must downcast
  /// the result again.
  /// </summary>
  public new vtkDataObject GetOutput(int arg0) {
    vtkDataObject ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeGetOutput(mthobj, arg0);
    ret = new vtkDataObject(result, false);
    return ret;
  }

  /// <summary>
  /// The form without an index calls the _02 export and wraps its result in the same way.
  /// </summary>
  public new vtkDataObject GetOutput() {
    vtkDataObject ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeGetOutput(mthobj);
    ret = new vtkDataObject(result, false);
    return ret;
  }

  /// <summary>
  /// port is forwarded as is. No range check happens here, so any limit on it is enforced by the
  /// native side.
  /// </summary>
  public vtkDataObject GetInput(int port) {
    vtkDataObject ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeGetInput(mthobj, port);
    ret = new vtkDataObject(result, false);
    return ret;
  }

  /// <summary>
  /// Behaves like GetInput(port) but is bound to the export that takes no port.
  /// </summary>
  public vtkDataObject GetInput() {
    vtkDataObject ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeGetInput(mthobj);
    ret = new vtkDataObject(result, false);
    return ret;
  }

  /// <summary>
  /// The argument is cast before the filter itself. An argument that is not a native data object
  /// therefore throws ApplicationException before m_instance is examined and before any input is
  /// changed.
  /// </summary>
  public void SetInput(int arg0, vtkDataObject arg1) {
    IntPtr temp0 = ((vtkObjectBase)arg1).GetNativePointer();
    IntPtr temp1 = NativeDataObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    // arg0 reaches the native call unchanged as the index, next to the vetted data-object pointer.
    NativeSetInput(mthobj, arg0, temp1);
  }

  public void SetInput(vtkDataObject arg0) {
    IntPtr temp0 = ((vtkObjectBase)arg0).GetNativePointer();
    IntPtr temp1 = NativeDataObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    NativeSetInput(mthobj, temp1);
  }

  /// <summary>
  /// Repeats the two checks made by SetInput but binds to the AddInput exports. How adding differs
  /// from setting is decided by the native filter.
  /// </summary>
  public void AddInput(int arg0, vtkDataObject arg1) {
    IntPtr temp0 = ((vtkObjectBase)arg1).GetNativePointer();
    IntPtr temp1 = NativeDataObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    NativeAddInput(mthobj, arg0, temp1);
  }

  public void AddInput(vtkDataObject arg0) {
    IntPtr temp0 = ((vtkObjectBase)arg0).GetNativePointer();
    IntPtr temp1 = NativeDataObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    NativeAddInput(mthobj, temp1);
  }

  /// <summary>
  /// Creates the native filter after base(false). If that fails, created stays false and the
  /// finally block disposes the base before the exception leaves the constructor.
  /// </summary>
  public vtkPiecewiseFunctionAlgorithm() : base(false) {
    bool created = false;
    try {
      IntPtr tmp = NativeNew();
      SetNativePointer(tmp);
      created = true;
    }
    finally {
      if (!created)
        base.Dispose(true);
    }
  }
   public vtkPiecewiseFunctionAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) { }

  public vtkPiecewiseFunctionAlgorithm(IntPtr native,
                                       [MarshalAs(UnmanagedType.U1)] bool bConst) : base(
    native, bConst) { }
  private void CheckSubClass() {
  }

  /*
  * Cleanup native resources for this instance.
  */
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // Both branches hand the disposing flag to the base unchanged, and no native resources are
    // released here directly.
    if (disposing) {
      base.Dispose(true);
    } else { base.Dispose(false); }
  }

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkObjectCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeObjectSafeDownCast(IntPtr source);

  /// <summary>
  /// Data-object-level cast used to vet the arguments of SetInput and AddInput before they reach
  /// the filter.
  /// </summary>
  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkDataObjectCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeDataObjectSafeDownCast(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_GetClassName_01")]
  private static extern IntPtr
    NativeGetClassName(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_NewInstance_01")]
  private static extern IntPtr
    NativeNewInstance(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeSafeDownCast(IntPtr source);

  /// <summary>
  /// The _01 and _02 exports separate the indexed and index-free overloads of GetOutput, GetInput,
  /// SetInput and AddInput.
  /// </summary>
  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_GetOutput_01")]
  private static extern IntPtr
    NativeGetOutput(IntPtr source, int arg0);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_GetOutput_02")]
  private static extern IntPtr
    NativeGetOutput(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_GetInput_01")]
  private static extern IntPtr
    NativeGetInput(IntPtr source, int port);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_GetInput_02")]
  private static extern IntPtr
    NativeGetInput(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_SetInput_01")]
  private static extern void
    NativeSetInput(IntPtr source, int arg0, IntPtr arg1);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_SetInput_02")]
  private static extern void
    NativeSetInput(IntPtr source, IntPtr arg0);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_AddInput_01")]
  private static extern void
    NativeAddInput(IntPtr source, int arg0, IntPtr arg1);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_AddInput_02")]
  private static extern void
    NativeAddInput(IntPtr source, IntPtr arg0);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionAlgorithmCS_New_01")]
  private static extern IntPtr
    NativeNew();

}

}
