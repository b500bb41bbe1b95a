/*
 * Exposes a native wedge-shaped cell through a managed class. Each public method forwards to a
 * private helper that gets a class-specific pointer from m_instance through an exported downcast,
 * throws ApplicationException when that pointer is zero, and then calls the matching export in
 * vtkFilteringDotNet. Native objects come from the parameterless constructor or NewInstance;
 * existing ones are adopted through the IntPtr constructor.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
public class vtkBiQuadraticQuadraticHexahedron : vtkNonLinearCell {
  public string GetClassName() {
      return GetClassName_0();
  }

  public vtkBiQuadraticQuadraticHexahedron NewInstance() {
    vtkBiQuadraticQuadraticHexahedron ret = NewInstance_1();
    return ret;
  }

  public static vtkBiQuadraticQuadraticHexahedron SafeDownCast(vtkObject o) {
    vtkBiQuadraticQuadraticHexahedron ret = SafeDownCast_2(o);
    return ret;
  }

  /// <summary>
  /// Construction has two steps: base(false) builds the wrapper, then SetNativePointer attaches a
  /// newly allocated native object. If the allocation or attach throws, created stays false and the
  /// finally block disposes the half-built wrapper.
  /// </summary>
  public vtkBiQuadraticQuadraticHexahedron() : base(false) {
    bool created = false;
    try {
      SetNativePointer(vtkBiQuadraticQuadraticHexahedronNewInstance_12_0());
      created = true;
    } finally {
      if (!created) base.Dispose(true);
    }
  }

  public vtkBiQuadraticQuadraticHexahedron(bool donothing) : base(donothing) {
  }

  public vtkBiQuadraticQuadraticHexahedron(IntPtr native, bool bConst) : base(native, bConst) {
  }

  void __MarkAsDeterministic() {
  }

  /// <summary>
  /// When disposing, the try/finally makes base.Dispose(true) run even if the marker call throws.
  /// The finalizer path goes straight to base.Dispose(false).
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

// methods of vtkBiQuadraticQuadraticHexahedron
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticHexahedronNewInstance_12_0();
  /// <summary>
  /// These StdCall exports take the native object pointer as their first argument. Their IntPtr
  /// results are native object pointers, or a pointer to ANSI characters for the class name.
  /// </summary>
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticHexahedronvtkBiQuadraticQuadraticHexahedronGetClassName_13_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticHexahedronNewInstance_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkBiQuadraticQuadraticHexahedronSafeDownCast_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkObjectSafeDownCast_0(IntPtr pp);
  private string GetClassName_0() {
  IntPtr cs0 = vtkBiQuadraticQuadraticHexahedronSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
  // PtrToStringAnsi copies the native characters into a new managed string.
  return Marshal.PtrToStringAnsi(vtkBiQuadraticQuadraticHexahedronvtkBiQuadraticQuadraticHexahedronGetClassName_13_0(cs0));
  }
  private vtkBiQuadraticQuadraticHexahedron NewInstance_1() {
  IntPtr cs0 = vtkBiQuadraticQuadraticHexahedronSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    // The new native instance is wrapped with bConst set to false.
    return new vtkBiQuadraticQuadraticHexahedron(vtkBiQuadraticQuadraticHexahedronNewInstance_26_0(cs0), false);
  }
  private static vtkBiQuadraticQuadraticHexahedron SafeDownCast_2(vtkObject arg_0) {
  // A null argument fails here with NullReferenceException. A zero result from the generic
  // vtkObject cast throws before the class-specific cast runs.
  IntPtr cs0 = vtkObjectSafeDownCast_0(arg_0.GetNativePointer());
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    return new vtkBiQuadraticQuadraticHexahedron(vtkBiQuadraticQuadraticHexahedronSafeDownCast_26_0(cs0), false);
  }
}
}
