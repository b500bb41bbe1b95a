/*
 * Wraps a native video source, derived from vtkImageAlgorithm, and forwards each member to
 * NativeMethods. Before each call it resolves m_instance through VideoSource_SafeDownCast and
 * throws ApplicationException if that yields null. The output format is chosen with three
 * parameterless setters for luminance, RGB and RGBA. The time stamps are plain doubles read from
 * or written to the native object. No value is cached on the managed side, so every getter
 * reflects the native state at the moment of the call.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkVideoSource : vtkImageAlgorithm {
  /// <summary>
  /// Copies the native class name into a managed string.
  /// </summary>
  public new unsafe string GetClassName() {
    global::vtkVideoSource* tempObject;
    IntPtr cs3;
    sbyte* tempValue33;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue33 = NativeMethods.ObjectBase_GetClassName((global::vtkObjectBase*) tempObject);
    cs3 = new IntPtr(tempValue33);
    return Marshal.PtrToStringAnsi(cs3);
  }

  /// <summary>
  /// Wraps a fresh native instance of the same class in a new managed object with bConst false.
  /// </summary>
  public new unsafe vtkVideoSource NewInstance() {
    global::vtkVideoSource* tempObject;
    IntPtr cs2;
    global::vtkVideoSource* tempValue34;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue34 = NativeMethods.VideoSource_NewInstance(tempObject);
    cs2 = new IntPtr(tempValue34);
    return new vtkVideoSource(cs2, false);
  }

  /// <summary>
  /// Casts first to native vtkObject, throwing ApplicationException on null, then to
  /// vtkVideoSource, and wraps the result with bConst false.
  /// </summary>
  public static new unsafe vtkVideoSource SafeDownCast(vtkObject o) {
    global::vtkObject* tempValue1;
    IntPtr cs1;
    vtkVideoSource cs2;
    global::vtkVideoSource* tempObject7;
    cs1 = o.GetNativePointer();
    tempValue1 = NativeMethods.Object_SafeDownCast((global::vtkObjectBase*) cs1.ToPointer());
    if (tempValue1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempObject7 = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) tempValue1);
    cs2 = new vtkVideoSource(new IntPtr(tempObject7), false);
    return cs2;
  }

  /// <summary>
  /// The three format setters take no argument and differ only in the native entry they invoke.
  /// </summary>
  public unsafe void SetOutputFormatToLuminance() {
    global::vtkVideoSource* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VideoSource_SetOutputFormatToLuminance(tempObject);
  }

  public unsafe void SetOutputFormatToRGB() {
    global::vtkVideoSource* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VideoSource_SetOutputFormatToRGB(tempObject);
  }

  public unsafe void SetOutputFormatToRGBA() {
    global::vtkVideoSource* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VideoSource_SetOutputFormatToRGBA(tempObject);
  }

  /// <summary>
  /// Returns the native frame time stamp unchanged.
  /// </summary>
  public unsafe double GetFrameTimeStamp() {
    global::vtkVideoSource* tempObject;
    double result;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    result = NativeMethods.VideoSource_GetFrameTimeStamp(tempObject);
    return result;
  }

  /// <summary>
  /// Passes t through with no managed-side check, so any double, NaN or negative included, reaches
  /// native code. GetStartTimeStamp reads back whatever the native object holds.
  /// </summary>
  public unsafe void SetStartTimeStamp(double t) {
    global::vtkVideoSource* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VideoSource_SetStartTimeStamp(tempObject, t);
  }

  public unsafe double GetStartTimeStamp() {
    global::vtkVideoSource* tempObject;
    double result;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VideoSource_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    result = NativeMethods.VideoSource_GetStartTimeStamp(tempObject);
    return result;
  }

  /// <summary>
  /// Creates and stores the native object; if that throws, the finally block disposes the base.
  /// </summary>
  public unsafe vtkVideoSource()
      : base(false) {
    bool bSuccess = false;
    try {
      IntPtr cs3;
      cs3 = new IntPtr(NativeMethods.VideoSource_New());
      SetNativePointer(cs3);
      bSuccess = true;
    } finally {
      if (!bSuccess)
        base.Dispose(true);
    }
  }

  public vtkVideoSource(
      [MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing) { }

  public vtkVideoSource(IntPtr native,
                            [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst) { }

  /// <summary>
  /// Holds nothing of its own; both branches defer to the base Dispose.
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
