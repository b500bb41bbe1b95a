/*
 * Wraps a native point attribute container and adds NullPoint to the shared pattern. Every public
 * member calls a private helper. The helper converts m_instance into this class's native pointer
 * with the exported downcast, throws ApplicationException if the result is zero, and otherwise
 * calls the vtkFilteringDotNet export with that pointer first. Native objects are created by the
 * parameterless constructor or NewInstance, or adopted through the IntPtr constructor.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
public class vtkPointData : vtkDataSetAttributes {
  public string GetClassName() {
      return GetClassName_0();
  }

  public vtkPointData NewInstance() {
    vtkPointData ret = NewInstance_1();
    return ret;
  }

  public static vtkPointData SafeDownCast(vtkObject o) {
    vtkPointData ret = SafeDownCast_2(o);
    return ret;
  }

  /// <summary>
  /// The point id is forwarded unchanged. The managed side checks it against no range.
  /// </summary>
  public void NullPoint(int ptId) {
    NullPoint_3(ptId);
  }

  /// <summary>
  /// A native object is allocated after base(false). If that throws, created remains false and the
  /// finally block disposes the wrapper.
  /// </summary>
  public vtkPointData() : base(false) {
    bool created = false;
    try {
      SetNativePointer(vtkPointDataNewInstance_12_0());
      created = true;
    } finally {
      if (!created) base.Dispose(true);
    }
  }

  public vtkPointData(bool donothing) : base(donothing) {
  }

  public vtkPointData(IntPtr native, bool bConst) : base(native, bConst) {
  }

  void __MarkAsDeterministic() {
  }

  /// <summary>
  /// The try/finally means base.Dispose(true) still runs if the marker call throws. Finalization
  /// goes directly to base.Dispose(false).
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

// methods of vtkPointData
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkPointDataNewInstance_12_0();
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkPointDatavtkPointDataGetClassName_13_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkPointDataNewInstance_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkPointDataSafeDownCast_26_0(IntPtr pp);
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern IntPtr vtkObjectSafeDownCast_0(IntPtr pp);
  /// <summary>
  /// This export returns nothing and receives the downcast object pointer and the point id.
  /// </summary>
  [DllImport("vtkFilteringDotNet", CallingConvention=CallingConvention.StdCall)]
  private static extern void vtkPointDatavtkPointDataNullPoint_38_0(IntPtr pp, int ptId);
  private string GetClassName_0() {
  IntPtr cs0 = vtkPointDataSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
  // Marshal.PtrToStringAnsi copies the native ANSI characters into a managed string.
  return Marshal.PtrToStringAnsi(vtkPointDatavtkPointDataGetClassName_13_0(cs0));
  }
  private vtkPointData NewInstance_1() {
  IntPtr cs0 = vtkPointDataSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    return new vtkPointData(vtkPointDataNewInstance_26_0(cs0), false);
  }
  private static vtkPointData SafeDownCast_2(vtkObject arg_0) {
  // A null argument throws NullReferenceException here. A zero result from the vtkObject cast
  // throws ApplicationException.
  IntPtr cs0 = vtkObjectSafeDownCast_0(arg_0.GetNativePointer());
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    return new vtkPointData(vtkPointDataSafeDownCast_26_0(cs0), false);
  }
  private void NullPoint_3(int arg_0) {
  // The downcast runs again on each call instead of being cached, so a zero result surfaces as
  // ApplicationException before the native call.
  IntPtr cs0 = vtkPointDataSafeDownCast_26_0(m_instance);
  if (cs0 == IntPtr.Zero) {throw new ApplicationException("Could not downcast pointer to native class.");}
    vtkPointDatavtkPointDataNullPoint_38_0(cs0, arg_0);
  }
}
}
