/*
 * Wraps a native shift-and-scale filter that adds no members of its own beyond class naming,
 * instance creation, downcasting and construction. Each of these re-casts m_instance with this
 * class's NativeSafeDownCast and throws ApplicationException on zero. Inputs and outputs go
 * through the inherited vtkPiecewiseFunctionAlgorithm methods, which cast the same pointer to that
 * base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk {

/**
 * @class   vtkPiecewiseFunctionShiftScale
 * @brief   apply shift scale to the opacity and color tables
 *
 *
 * vtkPiecewiseFunctionShiftScale takes an input colors to color map
 * vtkLookup table which maps to colors and then it applies the shift and
 * scale to the opacity values in the lut. This is used for raycasting
 * scalar opacity lookup tables.
*/


public class vtkPiecewiseFunctionShiftScale : vtkPiecewiseFunctionAlgorithm {
  /// <summary>
  /// Copies the native class name into a managed string.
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

  public new vtkPiecewiseFunctionShiftScale NewInstance() {
    vtkPiecewiseFunctionShiftScale ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeNewInstance(mthobj);
    ret = new vtkPiecewiseFunctionShiftScale(result, false);
    return ret;
  }

  /// <summary>
  /// Two-step cast: the generic object check first, then this class's own cast, whose pointer is
  /// wrapped in a new object.
  /// </summary>
  public static new vtkPiecewiseFunctionShiftScale SafeDownCast(vtkObject o) {
    vtkPiecewiseFunctionShiftScale ret;
    IntPtr temp0 = ((vtkObjectBase)o).GetNativePointer();
    IntPtr temp1 = NativeObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeSafeDownCast(temp1);
    ret = new vtkPiecewiseFunctionShiftScale(result, false);
    return ret;
  }

  /// <summary>
  /// Creates the native filter after base(false). On failure, the finally block disposes the base
  /// because created is still false.
  /// </summary>
  public vtkPiecewiseFunctionShiftScale() : base(false) {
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
   public vtkPiecewiseFunctionShiftScale([MarshalAs(UnmanagedType.U1)] bool donothing)
       : base(donothing) {
  }

  public vtkPiecewiseFunctionShiftScale(IntPtr native,
                                        [MarshalAs(UnmanagedType.U1)] bool bConst) :
    base(native, bConst) { }
  private void CheckSubClass() {
  }

  /*
  * Cleanup native resources for this instance.
  */
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // Passes the disposing flag straight to the base class.
    if (disposing) {
      base.Dispose(true);
    } else { base.Dispose(false); }
  }

  /// <summary>
  /// Generic cast used as the first step of SafeDownCast. The other imports bind this class's own
  /// exports.
  /// </summary>
  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkObjectCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeObjectSafeDownCast(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionShiftScaleCS_GetClassName_01")]
  private static extern IntPtr
    NativeGetClassName(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionShiftScaleCS_NewInstance_01")]
  private static extern IntPtr
    NativeNewInstance(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionShiftScaleCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeSafeDownCast(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionShiftScaleCS_New_01")]
  private static extern IntPtr
    NativeNew();

}

}
