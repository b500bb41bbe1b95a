/*
 * Wraps a native cell attribute container in a managed class. Its public methods delegate to
 * private helpers, and each helper first converts m_instance to the class-specific native pointer
 * through an exported downcast. A zero pointer makes the helper throw ApplicationException;
 * otherwise the helper calls the corresponding vtkFilteringDotNet export and wraps any returned
 * pointer in a new managed object.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
public class vtkCellData : vtkDataSetAttributes {
  public string GetClassName() {
      return GetClassName_0();
  }

  public vtkCellData NewInstance() {
    vtkCellData ret = NewInstance_1();
    return ret;
  }

  public static vtkCellData SafeDownCast(vtkObject o) {
    vtkCellData ret = SafeDownCast_2(o);
    return ret;
  }

  /// <summary>
  /// The native object is created after the base constructor runs. A failure before created is set
  /// triggers base.Dispose(true) so the wrapper does not survive without a native object.
  /// </summary>
  public vtkCellData() : base(false) {
    bool created = false;
    try {
      SetNativePointer(vtkCellDataNewInstance_12_0());
      created = true;
    } finally {
      if (!created) base.Dispose(true);
    }
  }

  public vtkCellData(bool donothing) : base(donothing) {
  }

  public vtkCellData(IntPtr native, bool bConst) : base(native, bConst) {
  }

  void __MarkAsDeterministic() {
  }

  /// <summary>
  /// base.Dispose(true) runs in finally, so base cleanup happens even if the marker throws.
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

// methods of vtkCellData
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkCellDataNewInstance_12_0();
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkCellDatavtkCellDataGetClassName_13_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkCellDataNewInstance_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkCellDataSafeDownCast_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkObjectSafeDownCast_0(IntPtr pp);
  private string GetClassName_0() {
  IntPtr cs0 = vtkCellDataSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
  // The returned ANSI text is copied into a new managed string.
  return Marshal.PtrToStringAnsi(vtkCellDatavtkCellDataGetClassName_13_0(cs0));
  }
  private vtkCellData NewInstance_1() {
  IntPtr cs0 = vtkCellDataSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    // The clone is a distinct native object wrapped with bConst false.
    return new vtkCellData(vtkCellDataNewInstance_26_0(cs0), false);
  }
  private static vtkCellData SafeDownCast_2(vtkObject arg_0) {
  // Passing null fails with NullReferenceException when GetNativePointer is called.
  IntPtr cs0 = vtkObjectSafeDownCast_0(arg_0.GetNativePointer());
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    return new vtkCellData(vtkCellDataSafeDownCast_26_0(cs0), false);
  }
}
}
