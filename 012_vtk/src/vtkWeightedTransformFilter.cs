/*
 * Exposes a native vtkWeightedTransformFilter, a vtkPointSetAlgorithm, through the common wrapper
 * members only. Each member downcasts m_instance through WeightedTransformFilter_SafeDownCast and
 * throws ApplicationException on a null result before calling native code.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkWeightedTransformFilter : vtkPointSetAlgorithm {
  /// <summary>
  /// Copies the native class name into a managed string.
  /// </summary>
  public new unsafe string GetClassName() {
    global::vtkWeightedTransformFilter* tempObject;
    IntPtr cs3;
    sbyte* tempValue39;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.WeightedTransformFilter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue39 = NativeMethods.ObjectBase_GetClassName((global::vtkObjectBase*) tempObject);
    cs3 = new IntPtr(tempValue39);
    return Marshal.PtrToStringAnsi(cs3);
  }

  /// <summary>
  /// Wraps a fresh native instance of the same class in a new managed object with bConst false.
  /// </summary>
  public new unsafe vtkWeightedTransformFilter NewInstance() {
    global::vtkWeightedTransformFilter* tempObject;
    IntPtr cs2;
    global::vtkWeightedTransformFilter* tempValue40;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.WeightedTransformFilter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue40 = NativeMethods.WeightedTransformFilter_NewInstance(tempObject);
    cs2 = new IntPtr(tempValue40);
    return new vtkWeightedTransformFilter(cs2, false);
  }

  /// <summary>
  /// Casts first to native vtkObject, throwing ApplicationException on null, then to this class
  /// before wrapping with bConst false.
  /// </summary>
  public static new unsafe vtkWeightedTransformFilter SafeDownCast(vtkObject o) {
    global::vtkObject* tempValue1;
    IntPtr cs1;
    vtkWeightedTransformFilter cs2;
    global::vtkWeightedTransformFilter* tempObject7;
    cs1 = o.GetNativePointer();
    tempValue1 = NativeMethods.Object_SafeDownCast((global::vtkObjectBase*) cs1.ToPointer());
    if (tempValue1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempObject7 = NativeMethods.WeightedTransformFilter_SafeDownCast((global::vtkObjectBase*) tempValue1);
    cs2 = new vtkWeightedTransformFilter(new IntPtr(tempObject7), false);
    return cs2;
  }

  /// <summary>
  /// If creating the native object throws, bSuccess stays false and the base is disposed in the
  /// finally block.
  /// </summary>
  public unsafe vtkWeightedTransformFilter()
      : base(false) {
    bool bSuccess = false;
    try {
      IntPtr cs3;
      cs3 = new IntPtr(NativeMethods.WeightedTransformFilter_New());
      SetNativePointer(cs3);
      bSuccess = true;
    } finally {
      if (!bSuccess)
        base.Dispose(true);
    }
  }

  public vtkWeightedTransformFilter(
      [MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing) { }

  /// <summary>
  /// Wraps an existing native pointer; NewInstance and SafeDownCast return their results through
  /// this constructor.
  /// </summary>
  public vtkWeightedTransformFilter(IntPtr native,
                            [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst) { }

  /// <summary>
  /// Releases nothing of its own and passes the disposing flag to the base Dispose.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if (disposing) {
      try {
        { }
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }
}
}
