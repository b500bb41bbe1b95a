/*
 * Wraps a native piecewise-function object for C# callers. Every public method re-casts the stored
 * native pointer m_instance with NativeSafeDownCast, throws ApplicationException when that yields
 * zero, and forwards its arguments to a matching entry point in the vtkFilteringCSharp library.
 * Results come back as numbers, as ANSI strings copied with Marshal.PtrToStringAnsi, or as
 * pointers wrapped in new managed objects. The point edits (AddPoint, AddSegment, RemovePoint,
 * RemoveAllPoints) and the queries (GetSize, GetValue, GetFirstNonZeroValue) all act on the same
 * native object, so the function's state lives on the native side and not in fields here. The
 * parameterless constructor creates that object, and the other two constructors pass their
 * arguments to the base class unchanged.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk {

/**
 * @class   vtkPiecewiseFunction
 * @brief   Defines a 1D piecewise function (e.g. scalar opacity)
 *
 *
 * This class defines a piecewise linear function, and provides convenience
 * methods for adding, removing and retrieving function points. When a point
 * is updated where the x value is outside the range of the previous
 * function, the function range is extended, i.e. the lowest function point
 * is the minimum x and the highest the maximum. Points within the range can
 * be changed only in their y value. But it is up to the calling program to
 * enforce constraints on the domain of the function (by disallowing the
 * user to change the x-value, for example).
 *
 * By default vtkPiecewiseFunction clamps the data between 0 and 1.
 *
 * @sa
 * vtkColorTransferFunction vtkScalarsToColors vtkLookupTable
*/


public class vtkPiecewiseFunction : vtkDataObject {
  /// <summary>
  /// Returns the native class name as a managed string. Marshal.PtrToStringAnsi copies the
  /// characters up to the first null byte, so the returned string no longer depends on the native
  /// buffer, and a zero pointer would give null.
  /// </summary>
  public new string GetClassName() {
    string ret;
    // Every method re-casts m_instance on each call instead of caching it. When the native object
    // is not of this class the cast yields zero, and the method throws before any native call is
    // made.
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr ptr = NativeGetClassName(mthobj);
    ret = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr);
    return ret;
  }

  /// <summary>
  /// Asks the native object for a fresh instance of its own class and wraps the returned pointer,
  /// passing false as the second constructor argument.
  /// </summary>
  public new vtkPiecewiseFunction NewInstance() {
    vtkPiecewiseFunction ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeNewInstance(mthobj);
    ret = new vtkPiecewiseFunction(result, false);
    return ret;
  }

  /// <summary>
  /// Casts in two native steps. The pointer of o is first checked at the generic object level, and
  /// only a nonzero result goes on to this class's own cast, whose result is wrapped in a new
  /// managed object.
  /// </summary>
  public static new vtkPiecewiseFunction SafeDownCast(vtkObject o) {
    vtkPiecewiseFunction ret;
    IntPtr temp0 = ((vtkObjectBase)o).GetNativePointer();
    IntPtr temp1 = NativeObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeSafeDownCast(temp1);
    ret = new vtkPiecewiseFunction(result, false);
    return ret;
  }

  public int GetSize() {
    int ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    ret = NativeGetSize(mthobj);
    return ret;
  }

  /// <summary>
  /// Sends x, y, midpoint and sharpness to a native export that is separate from the one used by
  /// the two-argument overload, and returns the native integer unchanged.
  /// </summary>
  public int AddPoint(double x, double y, double midpoint, double sharpness) {
    int ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    ret = NativeAddPoint(mthobj, x, y, midpoint,
                         sharpness);
    return ret;
  }

  /// <summary>
  /// Sends only x and y, through the _02 export, and returns the native integer unchanged.
  /// </summary>
  public int AddPoint(double x, double y) {
    int ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    ret = NativeAddPoint(mthobj, x, y);
    return ret;
  }

  /// <summary>
  /// Identifies the point by its x value alone and hands back the native integer result as it
  /// comes.
  /// </summary>
  public int RemovePoint(double x) {
    int ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    ret = NativeRemovePoint(mthobj, x);
    return ret;
  }

  public void RemoveAllPoints() {
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    NativeRemoveAllPoints(mthobj);
  }

  /// <summary>
  /// Sends both end points in a single native call. Nothing is returned, so the effect can only be
  /// observed through later calls such as GetSize or GetValue.
  /// </summary>
  public void AddSegment(double x1, double y1, double x2, double y2) {
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    NativeAddSegment(mthobj, x1, y1, x2, y2);
  }

  /// <summary>
  /// Evaluates the native function at x and returns the resulting double as given.
  /// </summary>
  public double GetValue(double x) {
    double ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    ret = NativeGetValue(mthobj, x);
    return ret;
  }

  /// <summary>
  /// Because of the new modifier, this hides object.GetType and returns the native type name as a
  /// string. A reference typed as vtkPiecewiseFunction gets this string, while a reference typed as
  /// object still reaches the System.Type method.
  /// </summary>
  public new string GetType() {
    string ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr ptr = NativeGetType(mthobj);
    ret = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr);
    return ret;
  }

  public double GetFirstNonZeroValue() {
    double ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    ret = NativeGetFirstNonZeroValue(mthobj);
    return ret;
  }

  /// <summary>
  /// Runs base(false) first, then creates the native object and stores its pointer. If NativeNew or
  /// SetNativePointer throws, created stays false, and the finally block disposes the base before
  /// the exception propagates.
  /// </summary>
  public vtkPiecewiseFunction() : base(false) {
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
   public vtkPiecewiseFunction([MarshalAs(UnmanagedType.U1)] bool donothing) : base(
                                                                                 donothing) {
  }

  public vtkPiecewiseFunction(IntPtr native,
                              [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,
                                                                                bConst)
  { }
  private void CheckSubClass() {
  }

  /*
  * Cleanup native resources for this instance.
  */
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // Both branches pass the disposing flag to the base unchanged, so all native cleanup is left
    // to the base class.
    if (disposing) {
      base.Dispose(true);
    } else { base.Dispose(false); }
  }

  /// <summary>
  /// Generic object-level cast used as the first step of SafeDownCast. The imports that follow bind
  /// this class's own exports in the same library.
  /// </summary>
  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkObjectCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeObjectSafeDownCast(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_GetClassName_01")]
  private static extern IntPtr
    NativeGetClassName(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_NewInstance_01")]
  private static extern IntPtr
    NativeNewInstance(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeSafeDownCast(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_GetSize_01")]
  private static extern int
    NativeGetSize(IntPtr source);

  /// <summary>
  /// The _01 and _02 suffixes select distinct native exports for the two AddPoint overloads, and C#
  /// chooses between them by parameter count.
  /// </summary>
  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_AddPoint_01")]
  private static extern int
    NativeAddPoint(IntPtr source, double x, double y,
                   double midpoint, double sharpness);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_AddPoint_02")]
  private static extern int
    NativeAddPoint(IntPtr source, double x, double y);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_RemovePoint_01")]
  private static extern int
    NativeRemovePoint(IntPtr source, double x);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_RemoveAllPoints_01")]
  private static extern void
    NativeRemoveAllPoints(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_AddSegment_01")]
  private static extern void
    NativeAddSegment(IntPtr source, double x1, double y1,
                     double x2, double y2);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_GetValue_01")]
  private static extern double
    NativeGetValue(IntPtr source, double x);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_GetType_01")]
  private static extern IntPtr
    NativeGetType(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_GetFirstNonZeroValue_01")]
  private static extern double
    NativeGetFirstNonZeroValue(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPiecewiseFunctionCS_New_01")]
  private static extern IntPtr
    NativeNew();

}

}
