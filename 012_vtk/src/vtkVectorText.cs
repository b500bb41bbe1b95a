/*
 * Exposes a native vtkVectorText polydata algorithm to managed code with only the shared wrapper
 * members: class name, new instance, downcast, construction and disposal. Each instance member
 * checks m_instance through VectorText_SafeDownCast and throws ApplicationException on null before
 * calling native code.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkVectorText : vtkPolyDataAlgorithm {
  /// <summary>
  /// Copies the native class name into a managed string.
  /// </summary>
  public new unsafe string GetClassName() {
    global::vtkVectorText* tempObject;
    IntPtr cs3;
    sbyte* tempValue9;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VectorText_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue9 = NativeMethods.ObjectBase_GetClassName((global::vtkObjectBase*) tempObject);
    cs3 = new IntPtr(tempValue9);
    return Marshal.PtrToStringAnsi(cs3);
  }

  /// <summary>
  /// Wraps a fresh native instance of the same class in a new managed object with bConst false.
  /// </summary>
  public new unsafe vtkVectorText NewInstance() {
    global::vtkVectorText* tempObject;
    IntPtr cs2;
    global::vtkVectorText* tempValue10;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VectorText_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue10 = NativeMethods.VectorText_NewInstance(tempObject);
    cs2 = new IntPtr(tempValue10);
    return new vtkVectorText(cs2, false);
  }

  /// <summary>
  /// The argument is cast first to native vtkObject, throwing on null, then to vtkVectorText before
  /// being wrapped.
  /// </summary>
  public static new unsafe vtkVectorText SafeDownCast(vtkObject o) {
    global::vtkObject* tempValue1;
    IntPtr cs1;
    vtkVectorText cs2;
    global::vtkVectorText* tempObject7;
    cs1 = o.GetNativePointer();
    tempValue1 = NativeMethods.Object_SafeDownCast((global::vtkObjectBase*) cs1.ToPointer());
    if (tempValue1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempObject7 = NativeMethods.VectorText_SafeDownCast((global::vtkObjectBase*) tempValue1);
    cs2 = new vtkVectorText(new IntPtr(tempObject7), false);
    return cs2;
  }

  /// <summary>
  /// If creating or storing the native object throws, bSuccess stays false and the base is disposed
  /// in the finally block.
  /// </summary>
  public unsafe vtkVectorText()
      : base(false) {
    bool bSuccess = false;
    try {
      IntPtr cs3;
      cs3 = new IntPtr(NativeMethods.VectorText_New());
      SetNativePointer(cs3);
      bSuccess = true;
    } finally {
      if (!bSuccess)
        base.Dispose(true);
    }
  }

  public vtkVectorText(
      [MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing) { }

  public vtkVectorText(IntPtr native,
                            [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst) { }

  /// <summary>
  /// Adds no cleanup of its own and defers to the base Dispose with the same flag.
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
