/*
 * Exposes a native thin plate spline transform to managed code as a subclass of vtkWarpTransform,
 * forwarding every member to a matching entry in NativeMethods. Each instance member first reads
 * the inherited m_instance handle and passes it through ThinPlateSplineTransform_SafeDownCast. If
 * that yields null, it throws ApplicationException before any real native call is made. Landmarks
 * are given as vtkPoints wrappers whose native pointers are downcast the same way before being
 * handed over. The basis can be set by number or by two named setters, then read back as text. The
 * parameterless constructor creates the native object, while the other two only pass their
 * arguments to the base class.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkThinPlateSplineTransform : vtkWarpTransform {
  /// <summary>
  /// Copies the native class name into a managed string with Marshal.PtrToStringAnsi, so the
  /// returned string does not depend on native memory after the call.
  /// </summary>
  public new unsafe string GetClassName() {
    global::vtkThinPlateSplineTransform* tempObject;
    IntPtr cs3;
    sbyte* tempValue10;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue10 = NativeMethods.ObjectBase_GetClassName((global::vtkObjectBase*) tempObject);
    cs3 = new IntPtr(tempValue10);
    return Marshal.PtrToStringAnsi(cs3);
  }

  /// <summary>
  /// Asks the native object for a fresh instance of its own class and wraps that pointer in a new
  /// managed object with bConst false, so the result is a separate wrapper from this one.
  /// </summary>
  public new unsafe vtkThinPlateSplineTransform NewInstance() {
    global::vtkThinPlateSplineTransform* tempObject;
    IntPtr cs2;
    global::vtkThinPlateSplineTransform* tempValue11;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue11 = NativeMethods.ThinPlateSplineTransform_NewInstance(tempObject);
    cs2 = new IntPtr(tempValue11);
    return new vtkThinPlateSplineTransform(cs2, false);
  }

  /// <summary>
  /// Converts in two native steps. The argument's pointer is first cast to vtkObject, and
  /// ApplicationException is thrown if that gives null. The result is then cast to this class and
  /// wrapped with bConst false. A null o throws NullReferenceException at GetNativePointer.
  /// </summary>
  public static new unsafe vtkThinPlateSplineTransform SafeDownCast(vtkObject o) {
    global::vtkObject* tempValue1;
    IntPtr cs1;
    vtkThinPlateSplineTransform cs2;
    global::vtkThinPlateSplineTransform* tempObject7;
    cs1 = o.GetNativePointer();
    tempValue1 = NativeMethods.Object_SafeDownCast((global::vtkObjectBase*) cs1.ToPointer());
    if (tempValue1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempObject7 = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) tempValue1);
    cs2 = new vtkThinPlateSplineTransform(new IntPtr(tempObject7), false);
    return cs2;
  }

  /// <summary>
  /// Passes basis straight to the native setter with no range check on the managed side, so any int
  /// reaches native code.
  /// </summary>
  public unsafe void SetBasis(int basis) {
    global::vtkThinPlateSplineTransform* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.ThinPlateSplineTransform_SetBasis(tempObject, basis);
  }

  public unsafe void SetBasisToR() {
    global::vtkThinPlateSplineTransform* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.ThinPlateSplineTransform_SetBasisToR(tempObject);
  }

  public unsafe void SetBasisToR2LogR() {
    global::vtkThinPlateSplineTransform* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.ThinPlateSplineTransform_SetBasisToR2LogR(tempObject);
  }

  /// <summary>
  /// Reads the current basis as native ANSI text and copies it into a managed string.
  /// </summary>
  public unsafe string GetBasisAsString() {
    global::vtkThinPlateSplineTransform* tempObject;
    IntPtr cs3;
    sbyte* tempValue7;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue7 = NativeMethods.ThinPlateSplineTransform_GetBasisAsString(tempObject);
    cs3 = new IntPtr(tempValue7);
    return Marshal.PtrToStringAnsi(cs3);
  }

  /// <summary>
  /// The source points are downcast to native vtkPoints before this object is, so a source that is
  /// not native vtkPoints throws before the transform is touched. SetTargetLandmarks follows the
  /// same order.
  /// </summary>
  public unsafe void SetSourceLandmarks(vtkPoints source) {
    IntPtr tempValue2;
    global::vtkPoints* cs1;
    IntPtr instance;
    global::vtkThinPlateSplineTransform* tempObject9;
    tempValue2 = source.GetNativePointer();
    cs1 = NativeMethods.Points_SafeDownCast((global::vtkObjectBase*) tempValue2.ToPointer());
    if (cs1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    instance = m_instance;
    tempObject9 = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject9 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.ThinPlateSplineTransform_SetSourceLandmarks(tempObject9, cs1);
  }

  public unsafe void SetTargetLandmarks(vtkPoints target) {
    IntPtr tempValue5;
    global::vtkPoints* cs1;
    IntPtr instance;
    global::vtkThinPlateSplineTransform* tempObject9;
    tempValue5 = target.GetNativePointer();
    cs1 = NativeMethods.Points_SafeDownCast((global::vtkObjectBase*) tempValue5.ToPointer());
    if (cs1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    instance = m_instance;
    tempObject9 = NativeMethods.ThinPlateSplineTransform_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject9 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.ThinPlateSplineTransform_SetTargetLandmarks(tempObject9, cs1);
  }

  /// <summary>
  /// Creates the native object and stores its pointer. If anything throws before bSuccess is set,
  /// the finally block disposes the base so the half-built wrapper is released.
  /// </summary>
  public unsafe vtkThinPlateSplineTransform()
      : base(false) {
    bool bSuccess = false;
    try {
      IntPtr cs3;
      cs3 = new IntPtr(NativeMethods.ThinPlateSplineTransform_New());
      SetNativePointer(cs3);
      bSuccess = true;
    } finally {
      if (!bSuccess)
        base.Dispose(true);
    }
  }

  public vtkThinPlateSplineTransform(
      [MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing) { }

  /// <summary>
  /// Wraps an existing native pointer without creating a new one; NewInstance and SafeDownCast
  /// build their results through this constructor.
  /// </summary>
  public vtkThinPlateSplineTransform(IntPtr native,
                            [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst) { }

  /// <summary>
  /// Holds no resources of its own, so both branches defer to the base Dispose with the disposing
  /// flag passed on unchanged.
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
