/*
 * Wraps a native rectilinear grid clip filter. It adds three ways to set or clear an output whole
 * extent, on top of the class name, new instance and downcast calls. Every instance method gets
 * its pointer from GetNativeInstance, which runs the native downcast and throws on zero, and then
 * forwards its integers unchanged. The constructor creates the native object and attaches it to
 * the inherited pointer, and disposal is left to the base class.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public partial class vtkRectilinearGridClip : vtkRectilinearGridAlgorithm {
  /// <summary>
  /// The check runs on every instance call, so a pointer that fails the native downcast raises
  /// ApplicationException here, not inside a setter.
  /// </summary>
  private IntPtr GetNativeInstance() {
    IntPtr native = vtkRectilinearGridClip_SafeDownCast_77(m_instance);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }

  public new string GetClassName() {
    IntPtr tempReturn90 = vtkRectilinearGridClip_GetClassName_75(GetNativeInstance());
    string stringReturn90 = Marshal.PtrToStringAnsi(tempReturn90);
    return stringReturn90;
  }

  public new vtkRectilinearGridClip NewInstance() {
    IntPtr tempReturn91 = vtkRectilinearGridClip_NewInstance_76(GetNativeInstance());
    vtkRectilinearGridClip ret = new vtkRectilinearGridClip(tempReturn91, false);
    return ret;
  }

  public static new vtkRectilinearGridClip SafeDownCast(vtkObject o) {
    IntPtr tempInput92 = o.GetNativePointer();
    if (tempInput92 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempReturn92 = vtkRectilinearGridClip_SafeDownCast_77(tempInput92);
    vtkRectilinearGridClip ret = new vtkRectilinearGridClip(tempReturn92, false);
    return ret;
  }

  /// <summary>
  /// The two-integer overload passes piece and numPieces to entry 78. The six-integer overload
  /// passes the bounds to entry 79, so the argument count alone decides which native setter runs.
  /// </summary>
  public void SetOutputWholeExtent(int piece, int numPieces) {
    vtkRectilinearGridClip_SetOutputWholeExtent_78(GetNativeInstance(), piece,
      numPieces);
  }

  /// <summary>
  /// Bounds are passed as a minimum and maximum for each axis in turn, minX then maxX, then Y, then
  /// Z. Swapping that order, for example passing all minima first, would send the wrong values to
  /// the native side.
  /// </summary>
  public void SetOutputWholeExtent(int minX, int maxX, int minY, int maxY, int minZ, int maxZ) {
    vtkRectilinearGridClip_SetOutputWholeExtent_79(GetNativeInstance(), minX, maxX, minY, maxY, minZ,
      maxZ);
  }

  /// <summary>
  /// Takes no arguments and forwards only the native pointer.
  /// </summary>
  public void ResetOutputWholeExtent() {
    vtkRectilinearGridClip_ResetOutputWholeExtent_80(GetNativeInstance());
  }

  /// <summary>
  /// The flag turns true only after SetNativePointer. An exception from the native constructor
  /// leaves it false, so the finally block disposes the base.
  /// </summary>
  public vtkRectilinearGridClip() : base(false) {
    bool created = false;
    try {
      IntPtr tempReturn93 = vtkRectilinearGridClip_vtkRectilinearGridClip_81();
      this.SetNativePointer(tempReturn93);
      created = true;
    }
    finally {
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkRectilinearGridClip([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkRectilinearGridClip(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void Dispose() {
  }

  /// <summary>
  /// With disposing true, the return after the finally block keeps base.Dispose(false) from running
  /// as well.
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

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridClip_GetClassName_75")]
  private static extern IntPtr vtkRectilinearGridClip_GetClassName_75(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridClip_NewInstance_76")]
  private static extern IntPtr vtkRectilinearGridClip_NewInstance_76(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridClip_SafeDownCast_77")]
  private static extern IntPtr vtkRectilinearGridClip_SafeDownCast_77(IntPtr pThis);

  /// <summary>
  /// piece and numPieces travel as plain ints, with no marshalling.
  /// </summary>
  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridClip_SetOutputWholeExtent_78")]
  private static extern void vtkRectilinearGridClip_SetOutputWholeExtent_78(IntPtr pThis, int piece, int numPieces);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridClip_SetOutputWholeExtent_79")]
  private static extern void vtkRectilinearGridClip_SetOutputWholeExtent_79(IntPtr pThis, int minX, int maxX, int minY, int maxY, int minZ, int maxZ);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridClip_ResetOutputWholeExtent_80")]
  private static extern void vtkRectilinearGridClip_ResetOutputWholeExtent_80(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridClip_vtkRectilinearGridClip_81")]
  private static extern IntPtr vtkRectilinearGridClip_vtkRectilinearGridClip_81();
}
}
