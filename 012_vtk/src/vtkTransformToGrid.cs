/*
 * Wraps a native vtkTransformToGrid algorithm for managed callers, deriving from vtkAlgorithm and
 * forwarding each member to NativeMethods. Every instance member resolves the inherited m_instance
 * handle through TransformToGrid_SafeDownCast. It throws ApplicationException when that returns
 * null, before any native call is made. The grid scalar type is chosen by calling one of five
 * parameterless setters, and the displacement scale and shift are read back as doubles. GetOutput
 * hands out the produced image as a vtkImageData wrapper. Construction, downcasting and disposal
 * follow the same pattern as the other wrappers in this namespace.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkTransformToGrid : vtkAlgorithm {
  /// <summary>
  /// Copies the native class name into a managed string, so the result stays valid independent of
  /// native memory.
  /// </summary>
  public new unsafe string GetClassName() {
    global::vtkTransformToGrid* tempObject;
    IntPtr cs3;
    sbyte* tempValue12;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue12 = NativeMethods.ObjectBase_GetClassName((global::vtkObjectBase*) tempObject);
    cs3 = new IntPtr(tempValue12);
    return Marshal.PtrToStringAnsi(cs3);
  }

  /// <summary>
  /// Returns a new managed wrapper, with bConst false, around a fresh native object of the same
  /// class.
  /// </summary>
  public new unsafe vtkTransformToGrid NewInstance() {
    global::vtkTransformToGrid* tempObject;
    IntPtr cs2;
    global::vtkTransformToGrid* tempValue13;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue13 = NativeMethods.TransformToGrid_NewInstance(tempObject);
    cs2 = new IntPtr(tempValue13);
    return new vtkTransformToGrid(cs2, false);
  }

  /// <summary>
  /// First casts the argument's native pointer to vtkObject, throwing ApplicationException on null,
  /// then casts that to vtkTransformToGrid and wraps it with bConst false. A null o throws
  /// NullReferenceException at GetNativePointer.
  /// </summary>
  public static new unsafe vtkTransformToGrid SafeDownCast(vtkObject o) {
    global::vtkObject* tempValue1;
    IntPtr cs1;
    vtkTransformToGrid cs2;
    global::vtkTransformToGrid* tempObject7;
    cs1 = o.GetNativePointer();
    tempValue1 = NativeMethods.Object_SafeDownCast((global::vtkObjectBase*) cs1.ToPointer());
    if (tempValue1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempObject7 = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) tempValue1);
    cs2 = new vtkTransformToGrid(new IntPtr(tempObject7), false);
    return cs2;
  }

  /// <summary>
  /// Each of the five scalar type setters takes no argument; they differ only in which native entry
  /// they call.
  /// </summary>
  public unsafe void SetGridScalarTypeToFloat() {
    global::vtkTransformToGrid* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.TransformToGrid_SetGridScalarTypeToFloat(tempObject);
  }

  public unsafe void SetGridScalarTypeToShort() {
    global::vtkTransformToGrid* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.TransformToGrid_SetGridScalarTypeToShort(tempObject);
  }

  public unsafe void SetGridScalarTypeToUnsignedShort() {
    global::vtkTransformToGrid* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.TransformToGrid_SetGridScalarTypeToUnsignedShort(tempObject);
  }

  public unsafe void SetGridScalarTypeToUnsignedChar() {
    global::vtkTransformToGrid* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.TransformToGrid_SetGridScalarTypeToUnsignedChar(tempObject);
  }

  public unsafe void SetGridScalarTypeToChar() {
    global::vtkTransformToGrid* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.TransformToGrid_SetGridScalarTypeToChar(tempObject);
  }

  /// <summary>
  /// Returns the native value as is; nothing is cached on the managed side, so each call reads the
  /// current native state.
  /// </summary>
  public unsafe double GetDisplacementScale() {
    global::vtkTransformToGrid* tempObject;
    double result;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    result = NativeMethods.TransformToGrid_GetDisplacementScale(tempObject);
    return result;
  }

  /// <summary>
  /// Like GetDisplacementScale, this reads straight from the native object on every call.
  /// </summary>
  public unsafe double GetDisplacementShift() {
    global::vtkTransformToGrid* tempObject;
    double result;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    result = NativeMethods.TransformToGrid_GetDisplacementShift(tempObject);
    return result;
  }

  /// <summary>
  /// Builds a new vtkImageData wrapper, with bConst false, around the native output pointer on
  /// every call. Two calls therefore give two managed objects even when the native pointer is the
  /// same.
  /// </summary>
  public unsafe vtkImageData GetOutput() {
    vtkImageData cs2;
    global::vtkTransformToGrid* tempObject29;
    IntPtr tempObject30;
    global::vtkImageData* tempValue31;
    IntPtr instance = m_instance;
    tempObject29 = NativeMethods.TransformToGrid_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject29 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue31 = NativeMethods.TransformToGrid_GetOutput(tempObject29);
    tempObject30 = new IntPtr(tempValue31);
    cs2 = new vtkImageData(tempObject30, false);
    return cs2;
  }

  /// <summary>
  /// Creates and stores the native object. If that throws, bSuccess stays false and the finally
  /// block disposes the base so no partly built wrapper survives.
  /// </summary>
  public unsafe vtkTransformToGrid()
      : base(false) {
    bool bSuccess = false;
    try {
      IntPtr cs3;
      cs3 = new IntPtr(NativeMethods.TransformToGrid_New());
      SetNativePointer(cs3);
      bSuccess = true;
    } finally {
      if (!bSuccess)
        base.Dispose(true);
    }
  }

  public vtkTransformToGrid(
      [MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing) { }

  /// <summary>
  /// Wraps an existing native pointer; NewInstance, SafeDownCast and GetOutput-style results are
  /// built this way.
  /// </summary>
  public vtkTransformToGrid(IntPtr native,
                            [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst) { }

  /// <summary>
  /// Adds no cleanup of its own and passes the disposing flag through to the base Dispose.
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
