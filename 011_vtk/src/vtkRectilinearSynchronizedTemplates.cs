/*
 * Wraps a native contouring filter for rectilinear grids. It exposes an indexed list of contour
 * values, the number of contours, and generation of values over a range, on top of the class name,
 * new instance and downcast calls. Each instance method resolves the inherited pointer through
 * GetNativeInstance and forwards its ints and doubles unchanged, returning native results as they
 * come. The constructor creates and attaches the native object, and disposal is left to the base
 * class.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public partial class vtkRectilinearSynchronizedTemplates : vtkPolyDataAlgorithm {
  /// <summary>
  /// Downcasts m_instance natively and throws ApplicationException on a zero result, before any
  /// setter or getter calls its entry point.
  /// </summary>
  private IntPtr GetNativeInstance() {
    IntPtr native = vtkRectilinearSynchronizedTemplates_SafeDownCast_98(m_instance);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }

  public new string GetClassName() {
    IntPtr tempReturn99 = vtkRectilinearSynchronizedTemplates_GetClassName_96(GetNativeInstance());
    string stringReturn99 = Marshal.PtrToStringAnsi(tempReturn99);
    return stringReturn99;
  }

  public new vtkRectilinearSynchronizedTemplates NewInstance() {
    IntPtr tempReturn100 = vtkRectilinearSynchronizedTemplates_NewInstance_97(GetNativeInstance());
    vtkRectilinearSynchronizedTemplates ret = new vtkRectilinearSynchronizedTemplates(tempReturn100, false);
    return ret;
  }

  public static new vtkRectilinearSynchronizedTemplates SafeDownCast(vtkObject o) {
    IntPtr tempInput101 = o.GetNativePointer();
    if (tempInput101 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempReturn101 = vtkRectilinearSynchronizedTemplates_SafeDownCast_98(tempInput101);
    vtkRectilinearSynchronizedTemplates ret = new vtkRectilinearSynchronizedTemplates(tempReturn101, false);
    return ret;
  }

  /// <summary>
  /// Sends the index and value to the native side unchecked. Any range rule on i is applied only
  /// there.
  /// </summary>
  public void SetValue(int i, double value) {
    vtkRectilinearSynchronizedTemplates_SetValue_99(GetNativeInstance(), i, value);
  }

  /// <summary>
  /// Returns the double from the native side as is for index i; this wrapper does no bounds check.
  /// </summary>
  public double GetValue(int i) {
    double tempReturn102 = vtkRectilinearSynchronizedTemplates_GetValue_100(GetNativeInstance(), i);
    return tempReturn102;
  }

  /// <summary>
  /// Forwards the count unchanged, so a zero or negative number reaches the native side as given.
  /// </summary>
  public void SetNumberOfContours(int number) {
    vtkRectilinearSynchronizedTemplates_SetNumberOfContours_101(GetNativeInstance(), number);
  }

  public int GetNumberOfContours() {
    int tempReturn103 = vtkRectilinearSynchronizedTemplates_GetNumberOfContours_102(GetNativeInstance());
    return tempReturn103;
  }

  /// <summary>
  /// The count and both range ends are passed by position, count first. GenerateValues(5, 0.0, 1.0)
  /// sends 5, 0.0 and 1.0 to entry 103.
  /// </summary>
  public void GenerateValues(int numContours, double rangeStart, double rangeEnd) {
    vtkRectilinearSynchronizedTemplates_GenerateValues_103(GetNativeInstance(), numContours, rangeStart,
      rangeEnd);
  }

  /// <summary>
  /// If the native constructor or SetNativePointer throws, created stays false and
  /// base.Dispose(true) releases the partly built wrapper before the exception propagates.
  /// </summary>
  public vtkRectilinearSynchronizedTemplates() : base(false) {
    bool created = false;
    try {
      IntPtr tempReturn104 = vtkRectilinearSynchronizedTemplates_vtkRectilinearSynchronizedTemplates_104();
      this.SetNativePointer(tempReturn104);
      created = true;
    }
    finally {
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkRectilinearSynchronizedTemplates([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkRectilinearSynchronizedTemplates(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void Dispose() {
  }

  /// <summary>
  /// With disposing true, base.Dispose(true) runs and the method returns, so base.Dispose(false)
  /// runs only for a false call.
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

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_GetClassName_96")]
  private static extern IntPtr vtkRectilinearSynchronizedTemplates_GetClassName_96(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_NewInstance_97")]
  private static extern IntPtr vtkRectilinearSynchronizedTemplates_NewInstance_97(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_SafeDownCast_98")]
  private static extern IntPtr vtkRectilinearSynchronizedTemplates_SafeDownCast_98(IntPtr pThis);

  /// <summary>
  /// The index and value travel as an int and a double, with no marshalling.
  /// </summary>
  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_SetValue_99")]
  private static extern void vtkRectilinearSynchronizedTemplates_SetValue_99(IntPtr pThis, int i, double value);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_GetValue_100")]
  private static extern double vtkRectilinearSynchronizedTemplates_GetValue_100(IntPtr pThis, int i);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_SetNumberOfContours_101")]
  private static extern void vtkRectilinearSynchronizedTemplates_SetNumberOfContours_101(IntPtr pThis, int number);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_GetNumberOfContours_102")]
  private static extern int vtkRectilinearSynchronizedTemplates_GetNumberOfContours_102(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_GenerateValues_103")]
  private static extern void vtkRectilinearSynchronizedTemplates_GenerateValues_103(IntPtr pThis, int numContours, double rangeStart, double rangeEnd);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearSynchronizedTemplates_vtkRectilinearSynchronizedTemplates_104")]
  private static extern IntPtr vtkRectilinearSynchronizedTemplates_vtkRectilinearSynchronizedTemplates_104();
}
}
