/*
 * Wraps a native filter that turns a rectilinear grid into polygonal data. Its only setting of its
 * own is a six-integer extent. Each instance method resolves the inherited pointer through
 * GetNativeInstance, which throws if the native downcast gives zero, and then calls its entry
 * point. Construction attaches a newly created native object, and disposal passes straight to the
 * base class.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public partial class vtkRectilinearGridGeometryFilter : vtkPolyDataAlgorithm {
  /// <summary>
  /// Resolves m_instance through the native downcast. A zero result becomes an ApplicationException
  /// instead of a zero pointer being sent to the entry points.
  /// </summary>
  private IntPtr GetNativeInstance() {
    IntPtr native = vtkRectilinearGridGeometryFilter_SafeDownCast_84(m_instance);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }

  /// <summary>
  /// The native string is copied into a managed string by PtrToStringAnsi, and the native buffer
  /// itself is not freed here.
  /// </summary>
  public new string GetClassName() {
    IntPtr tempReturn89 = vtkRectilinearGridGeometryFilter_GetClassName_82(GetNativeInstance());
    string stringReturn89 = Marshal.PtrToStringAnsi(tempReturn89);
    return stringReturn89;
  }

  public new vtkRectilinearGridGeometryFilter NewInstance() {
    IntPtr tempReturn90 = vtkRectilinearGridGeometryFilter_NewInstance_83(GetNativeInstance());
    vtkRectilinearGridGeometryFilter ret = new vtkRectilinearGridGeometryFilter(tempReturn90, false);
    return ret;
  }

  public static new vtkRectilinearGridGeometryFilter SafeDownCast(vtkObject o) {
    IntPtr tempInput91 = o.GetNativePointer();
    if (tempInput91 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempReturn91 = vtkRectilinearGridGeometryFilter_SafeDownCast_84(tempInput91);
    vtkRectilinearGridGeometryFilter ret = new vtkRectilinearGridGeometryFilter(tempReturn91, false);
    return ret;
  }

  /// <summary>
  /// The six bounds go over in i, j, k pairs, each minimum followed by its maximum. Callers must
  /// keep that order, because the native side receives the values by position.
  /// </summary>
  public void SetExtent(int iMin, int iMax, int jMin, int jMax, int kMin, int kMax) {
    vtkRectilinearGridGeometryFilter_SetExtent_85(GetNativeInstance(), iMin, iMax, jMin, jMax, kMin,
      kMax);
  }

  /// <summary>
  /// If creating or attaching the native object throws, created stays false and base.Dispose(true)
  /// releases the partly built wrapper before the exception propagates.
  /// </summary>
  public vtkRectilinearGridGeometryFilter() : base(false) {
    bool created = false;
    try {
      IntPtr tempReturn92 = vtkRectilinearGridGeometryFilter_vtkRectilinearGridGeometryFilter_86();
      this.SetNativePointer(tempReturn92);
      created = true;
    }
    finally {
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkRectilinearGridGeometryFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  /// <summary>
  /// Used by NewInstance and SafeDownCast to wrap a pointer that already exists, without creating a
  /// new native object.
  /// </summary>
  public vtkRectilinearGridGeometryFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void Dispose() {
  }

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

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridGeometryFilter_GetClassName_82")]
  private static extern IntPtr vtkRectilinearGridGeometryFilter_GetClassName_82(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridGeometryFilter_NewInstance_83")]
  private static extern IntPtr vtkRectilinearGridGeometryFilter_NewInstance_83(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridGeometryFilter_SafeDownCast_84")]
  private static extern IntPtr vtkRectilinearGridGeometryFilter_SafeDownCast_84(IntPtr pThis);

  /// <summary>
  /// Plain int parameters, so the extent needs no marshalling.
  /// </summary>
  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridGeometryFilter_SetExtent_85")]
  private static extern void vtkRectilinearGridGeometryFilter_SetExtent_85(IntPtr pThis, int iMin, int iMax, int jMin, int jMax, int kMin, int kMax);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectilinearGridGeometryFilter_vtkRectilinearGridGeometryFilter_86")]
  private static extern IntPtr vtkRectilinearGridGeometryFilter_vtkRectilinearGridGeometryFilter_86();
}
}
