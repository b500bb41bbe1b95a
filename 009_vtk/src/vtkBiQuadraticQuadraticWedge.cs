/*
 * Wraps a native wedge-shaped cell so that managed code can create it, copy its type and downcast
 * generic objects to it. Every public call goes through a private helper. The helper converts
 * m_instance to this class's native pointer with the exported downcast, rejects a zero pointer
 * with ApplicationException, and then invokes the export in vtkFilteringDotNet.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
public class vtkBiQuadraticQuadraticWedge : vtkNonLinearCell {
  public string GetClassName() {
      return GetClassName_0();
  }

  public vtkBiQuadraticQuadraticWedge NewInstance() {
    vtkBiQuadraticQuadraticWedge ret = NewInstance_1();
    return ret;
  }

  public static vtkBiQuadraticQuadraticWedge SafeDownCast(vtkObject o) {
    vtkBiQuadraticQuadraticWedge ret = SafeDownCast_2(o);
    return ret;
  }

  /// <summary>
  /// base(false) leaves the native side empty until SetNativePointer runs. If the native call
  /// throws, the finally block disposes this partly built wrapper, because created is still false.
  /// </summary>
  public vtkBiQuadraticQuadraticWedge() : base(false) {
    bool created = false;
    try {
      SetNativePointer(vtkBiQuadraticQuadraticWedgeNewInstance_12_0());
      created = true;
    } finally {
      if (!created) base.Dispose(true);
    }
  }

  public vtkBiQuadraticQuadraticWedge(bool donothing) : base(donothing) {
  }

  public vtkBiQuadraticQuadraticWedge(IntPtr native, bool bConst) : base(native, bConst) {
  }

  void __MarkAsDeterministic() {
  }

  /// <summary>
  /// Only the disposing path runs the marker call. It is inside try so that base.Dispose(true)
  /// still runs through finally.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        __MarkAsDeterministic();
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }

// methods of vtkBiQuadraticQuadraticWedge
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticWedgeNewInstance_12_0();
  /// <summary>
  /// Every export uses StdCall. The IntPtr arguments and returns are raw native pointers.
  /// </summary>
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticWedgevtkBiQuadraticQuadraticWedgeGetClassName_13_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticWedgeNewInstance_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticWedgeSafeDownCast_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkObjectSafeDownCast_0(IntPtr pp);
  private string GetClassName_0() {
  IntPtr cs0 = vtkBiQuadraticQuadraticWedgeSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
  // The ANSI text behind the returned pointer is copied into a managed string.
  return Marshal.PtrToStringAnsi(vtkBiQuadraticQuadraticWedgevtkBiQuadraticQuadraticWedgeGetClassName_13_0(cs0));
  }
  private vtkBiQuadraticQuadraticWedge NewInstance_1() {
  IntPtr cs0 = vtkBiQuadraticQuadraticWedgeSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    // NewInstance_26_0 makes another native object of the same type, and the wrapper takes it with
    // bConst false.
    return new vtkBiQuadraticQuadraticWedge(vtkBiQuadraticQuadraticWedgeNewInstance_26_0(cs0), false);
  }
  private static vtkBiQuadraticQuadraticWedge SafeDownCast_2(vtkObject arg_0) {
  // The argument must not be null, because GetNativePointer is called on it first. A zero result
  // from the vtkObject cast throws ApplicationException.
  IntPtr cs0 = vtkObjectSafeDownCast_0(arg_0.GetNativePointer());
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    return new vtkBiQuadraticQuadraticWedge(vtkBiQuadraticQuadraticWedgeSafeDownCast_26_0(cs0), false);
  }
}
}
