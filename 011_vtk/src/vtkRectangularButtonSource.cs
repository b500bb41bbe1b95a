/*
 * Wraps a native rectangular button source in a managed class that adds no settings of its own,
 * only class name, new instance, downcast and lifetime handling. Each instance method first
 * resolves the inherited pointer through GetNativeInstance, which checks it with the native
 * downcast, and then calls its entry point.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public partial class vtkRectangularButtonSource : vtkButtonSource {
  /// <summary>
  /// A zero result from the native downcast throws ApplicationException before any entry point is
  /// called with the pointer.
  /// </summary>
  private IntPtr GetNativeInstance() {
    IntPtr native = vtkRectangularButtonSource_SafeDownCast_63(m_instance);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }

  public new string GetClassName() {
    IntPtr tempReturn76 = vtkRectangularButtonSource_GetClassName_61(GetNativeInstance());
    string stringReturn76 = Marshal.PtrToStringAnsi(tempReturn76);
    return stringReturn76;
  }

  /// <summary>
  /// Wraps the new native pointer with bConst false through the pointer constructor, so no extra
  /// native object is created.
  /// </summary>
  public new vtkRectangularButtonSource NewInstance() {
    IntPtr tempReturn77 = vtkRectangularButtonSource_NewInstance_62(GetNativeInstance());
    vtkRectangularButtonSource ret = new vtkRectangularButtonSource(tempReturn77, false);
    return ret;
  }

  /// <summary>
  /// A zero pointer on the given object throws before the native downcast is attempted.
  /// </summary>
  public static new vtkRectangularButtonSource SafeDownCast(vtkObject o) {
    IntPtr tempInput78 = o.GetNativePointer();
    if (tempInput78 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    IntPtr tempReturn78 = vtkRectangularButtonSource_SafeDownCast_63(tempInput78);
    vtkRectangularButtonSource ret = new vtkRectangularButtonSource(tempReturn78, false);
    return ret;
  }

  /// <summary>
  /// created is set only after the native pointer is attached. If creating or attaching throws, the
  /// finally block disposes the base so the partly built wrapper is released.
  /// </summary>
  public vtkRectangularButtonSource() : base(false) {
    bool created = false;
    try {
      IntPtr tempReturn79 = vtkRectangularButtonSource_vtkRectangularButtonSource_64();
      this.SetNativePointer(tempReturn79);
      created = true;
    }
    finally {
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkRectangularButtonSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkRectangularButtonSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void Dispose() {
  }

  /// <summary>
  /// Both branches defer to the base with the same flag. When disposing is true, the return stops
  /// base.Dispose(false) from also running.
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

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectangularButtonSource_GetClassName_61")]
  private static extern IntPtr vtkRectangularButtonSource_GetClassName_61(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectangularButtonSource_NewInstance_62")]
  private static extern IntPtr vtkRectangularButtonSource_NewInstance_62(IntPtr pThis);

  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectangularButtonSource_SafeDownCast_63")]
  private static extern IntPtr vtkRectangularButtonSource_SafeDownCast_63(IntPtr pThis);

  /// <summary>
  /// Called only by the default constructor, to create the native object.
  /// </summary>
  [DllImport(VTKDOTNET_NATIVE_LIB_NAME, EntryPoint="CSharp_vtk_vtkRectangularButtonSource_vtkRectangularButtonSource_64")]
  private static extern IntPtr vtkRectangularButtonSource_vtkRectangularButtonSource_64();
}
}
