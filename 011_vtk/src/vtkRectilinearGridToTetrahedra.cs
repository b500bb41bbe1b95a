/*
 * Wraps a native filter that turns a rectilinear grid into tetrahedra. It offers four
 * argument-free mode setters and one SetInput taking seven doubles, besides the class name, new
 * instance and downcast calls. Each instance method resolves the inherited pointer through
 * GetNativeInstance, which throws when the native downcast gives zero, and then calls a dedicated
 * entry point. The constructor attaches a new native object, and disposal is handed to the base
 * class.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public partial class vtkRectilinearGridToTetrahedra : vtkUnstructuredGridAlgorithm {
  /// <summary>
  /// A zero downcast result throws ApplicationException, so the mode setters and SetInput are never
  /// sent a zero pointer by this path.
  /// </summary>
  private IntPtr GetNativeInstance() {
    IntPtr native = vtkRectilinearGridToTetrahedra_SafeDownCast_89(m_instance);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }

  public new string GetClassName() {
    IntPtr tempReturn94 = vtkRectilinearGridToTetrahedra_GetClassName_87(GetNativeInstance());
    string stringReturn94 = Marshal.PtrToStringAnsi(tempReturn94);
    return stringReturn94;
  }

  public new vtkRectilinearGridToTetrahedra NewInstance() {
    IntPtr tempReturn95 = vtkRectilinearGridToTetrahedra_NewInstance_88(GetNativeInstance());
    vtkRectilinearGridToTetrahedra ret = new vtkRectilinearGridToTetrahedra(tempReturn95, false);
    return ret;
  }

  public static new vtkRectilinearGridToTetrahedra SafeDownCast(vtkObject o) {
    IntPtr tempInput96 = o.GetNativePointer();
    if (tempInput96 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempReturn96 = vtkRectilinearGridToTetrahedra_SafeDownCast_89(tempInput96);
    vtkRectilinearGridToTetrahedra ret = new vtkRectilinearGridToTetrahedra(tempReturn96, false);
    return ret;
  }

  /// <summary>
  /// Each tetrahedra-per-cell choice has its own entry point and no argument, so the choice is made
  /// by which method is called, not by a value.
  /// </summary>
  public void SetTetraPerCellTo5() {
    vtkRectilinearGridToTetrahedra_SetTetraPerCellTo5_90(GetNativeInstance());
  }

  public void SetTetraPerCellTo6() {
    vtkRectilinearGridToTetrahedra_SetTetraPerCellTo6_91(GetNativeInstance());
  }

  public void SetTetraPerCellTo12() {
    vtkRectilinearGridToTetrahedra_SetTetraPerCellTo12_92(GetNativeInstance());
  }

  /// <summary>
  /// Calls entry 93, which is separate from the 5 and 12 setters. It is not the same as calling
  /// SetTetraPerCellTo5 and then SetTetraPerCellTo12.
  /// </summary>
  public void SetTetraPerCellTo5And12() {
    vtkRectilinearGridToTetrahedra_SetTetraPerCellTo5And12_93(GetNativeInstance());
  }

  /// <summary>
  /// The seven doubles go over by position: three extents, then three spacings, then tol. Passing
  /// spacings first would give the native side spacings as extents.
  /// </summary>
  public void SetInput(double ExtentX, double ExtentY, double ExtentZ, double SpacingX, double SpacingY, double SpacingZ, double tol) {
    vtkRectilinearGridToTetrahedra_SetInput_94(GetNativeInstance(), ExtentX, ExtentY, ExtentZ,
      SpacingX, SpacingY, SpacingZ, tol);
  }

  /// <summary>
  /// created turns true only once the native pointer is attached. Any exception before that makes
  /// the finally block dispose the base, releasing the partial wrapper.
  /// </summary>
  public vtkRectilinearGridToTetrahedra() : base(false) {
    bool created = false;
    try {
      IntPtr tempReturn97 = vtkRectilinearGridToTetrahedra_vtkRectilinearGridToTetrahedra_95();
      this.SetNativePointer(tempReturn97);
      created = true;
    }
    finally {
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkRectilinearGridToTetrahedra([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkRectilinearGridToTetrahedra(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void Dispose() {
  }

  /// <summary>
  /// Both paths end in the base Dispose with the same flag value. The early return stops a true
  /// call from also running base.Dispose(false).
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

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_GetClassName_87")]
  private static extern IntPtr vtkRectilinearGridToTetrahedra_GetClassName_87(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_NewInstance_88")]
  private static extern IntPtr vtkRectilinearGridToTetrahedra_NewInstance_88(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_SafeDownCast_89")]
  private static extern IntPtr vtkRectilinearGridToTetrahedra_SafeDownCast_89(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_SetTetraPerCellTo5_90")]
  private static extern void vtkRectilinearGridToTetrahedra_SetTetraPerCellTo5_90(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_SetTetraPerCellTo6_91")]
  private static extern void vtkRectilinearGridToTetrahedra_SetTetraPerCellTo6_91(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_SetTetraPerCellTo12_92")]
  private static extern void vtkRectilinearGridToTetrahedra_SetTetraPerCellTo12_92(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_SetTetraPerCellTo5And12_93")]
  private static extern void vtkRectilinearGridToTetrahedra_SetTetraPerCellTo5And12_93(IntPtr pThis);

  /// <summary>
  /// All seven values are doubles passed by value, so no unmanaged buffers are needed.
  /// </summary>
  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_SetInput_94")]
  private static extern void vtkRectilinearGridToTetrahedra_SetInput_94(IntPtr pThis, double ExtentX, double ExtentY, double ExtentZ, double SpacingX, double SpacingY, double SpacingZ, double tol);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridToTetrahedra_vtkRectilinearGridToTetrahedra_95")]
  private static extern IntPtr vtkRectilinearGridToTetrahedra_vtkRectilinearGridToTetrahedra_95();
}
}
