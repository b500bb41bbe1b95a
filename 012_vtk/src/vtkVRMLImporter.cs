/*
 * Wraps a native VRML importer, derived from vtkImporter, and forwards its members to
 * NativeMethods. Members that take a name first copy it with Marshal.StringToHGlobalAnsi into an
 * unmanaged ANSI buffer. They then resolve m_instance through VRMLImporter_SafeDownCast, make the
 * native call, and free the buffer with Marshal.FreeHGlobal. The enterNode/exitNode and
 * enterField/exitField pairs each forward a single call, and no pairing or nesting is checked on
 * the managed side. GetVRMLDEFObject looks up an object by name and returns it as a plain
 * vtkObject wrapper.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkVRMLImporter : vtkImporter {
  /// <summary>
  /// Copies the native class name into a managed string.
  /// </summary>
  public new unsafe string GetClassName() {
    global::vtkVRMLImporter* tempObject;
    IntPtr cs3;
    sbyte* tempValue20;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue20 = NativeMethods.ObjectBase_GetClassName((global::vtkObjectBase*) tempObject);
    cs3 = new IntPtr(tempValue20);
    return Marshal.PtrToStringAnsi(cs3);
  }

  public new unsafe vtkVRMLImporter NewInstance() {
    global::vtkVRMLImporter* tempObject;
    IntPtr cs2;
    global::vtkVRMLImporter* tempValue21;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue21 = NativeMethods.VRMLImporter_NewInstance(tempObject);
    cs2 = new IntPtr(tempValue21);
    return new vtkVRMLImporter(cs2, false);
  }

  /// <summary>
  /// Casts in two native steps, first to vtkObject, throwing ApplicationException on null, then to
  /// vtkVRMLImporter, and wraps the result with bConst false.
  /// </summary>
  public static new unsafe vtkVRMLImporter SafeDownCast(vtkObject o) {
    global::vtkObject* tempValue1;
    IntPtr cs1;
    vtkVRMLImporter cs2;
    global::vtkVRMLImporter* tempObject7;
    cs1 = o.GetNativePointer();
    tempValue1 = NativeMethods.Object_SafeDownCast((global::vtkObjectBase*) cs1.ToPointer());
    if (tempValue1 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempObject7 = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) tempValue1);
    cs2 = new vtkVRMLImporter(new IntPtr(tempObject7), false);
    return cs2;
  }

  /// <summary>
  /// The name is copied to unmanaged memory before the call and freed right after it returns, so
  /// the native lookup can only use it during the call. The result is wrapped as the base vtkObject
  /// type with bConst false. Use a class's SafeDownCast to reach a more specific wrapper.
  /// </summary>
  public unsafe vtkObject GetVRMLDEFObject(string name) {
    global::vtkVRMLImporter* tempObject;
    global::vtkObject* tempValue29;
    IntPtr result;
    IntPtr cs1;
    vtkObject cs2;
    IntPtr instance;
    cs1 = Marshal.StringToHGlobalAnsi(name);
    instance = m_instance;
    tempObject = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    tempValue29 = NativeMethods.VRMLImporter_GetVRMLDEFObject(tempObject, (sbyte*) cs1.ToPointer());
    Marshal.FreeHGlobal(cs1);
    result = new IntPtr(tempValue29);
    cs2 = new vtkObject(result, false);
    return cs2;
  }

  /// <summary>
  /// arg0 is passed as a null-terminated ANSI copy that is released once the native call returns.
  /// </summary>
  public unsafe void enterNode(string arg0) {
    global::vtkVRMLImporter* tempObject10;
    IntPtr cs1;
    IntPtr instance;
    cs1 = Marshal.StringToHGlobalAnsi(arg0);
    instance = m_instance;
    tempObject10 = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject10 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VRMLImporter_enterNode(tempObject10, (sbyte*) cs1.ToPointer());
    Marshal.FreeHGlobal(cs1);
  }

  /// <summary>
  /// Takes no name and only forwards to the native exitNode; nothing here checks that a matching
  /// enterNode came first.
  /// </summary>
  public unsafe void exitNode() {
    global::vtkVRMLImporter* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VRMLImporter_exitNode(tempObject);
  }

  /// <summary>
  /// Same marshal, call and free sequence as enterNode, passing arg0 to the native enterField.
  /// </summary>
  public unsafe void enterField(string arg0) {
    global::vtkVRMLImporter* tempObject10;
    IntPtr cs1;
    IntPtr instance;
    cs1 = Marshal.StringToHGlobalAnsi(arg0);
    instance = m_instance;
    tempObject10 = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject10 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VRMLImporter_enterField(tempObject10, (sbyte*) cs1.ToPointer());
    Marshal.FreeHGlobal(cs1);
  }

  public unsafe void exitField() {
    global::vtkVRMLImporter* tempObject;
    IntPtr instance = m_instance;
    tempObject = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VRMLImporter_exitField(tempObject);
  }

  /// <summary>
  /// Same marshal, call and free sequence as enterNode, passing arg0 to the native useNode.
  /// </summary>
  public unsafe void useNode(string arg0) {
    global::vtkVRMLImporter* tempObject10;
    IntPtr cs1;
    IntPtr instance;
    cs1 = Marshal.StringToHGlobalAnsi(arg0);
    instance = m_instance;
    tempObject10 = NativeMethods.VRMLImporter_SafeDownCast((global::vtkObjectBase*) instance.ToPointer());
    if (tempObject10 == null)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    NativeMethods.VRMLImporter_useNode(tempObject10, (sbyte*) cs1.ToPointer());
    Marshal.FreeHGlobal(cs1);
  }

  /// <summary>
  /// Creates the native importer; on an exception before bSuccess is set, the base is disposed in
  /// the finally block.
  /// </summary>
  public unsafe vtkVRMLImporter()
      : base(false) {
    bool bSuccess = false;
    try {
      IntPtr cs3;
      cs3 = new IntPtr(NativeMethods.VRMLImporter_New());
      SetNativePointer(cs3);
      bSuccess = true;
    } finally {
      if (!bSuccess)
        base.Dispose(true);
    }
  }

  public vtkVRMLImporter(
      [MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing) { }

  public vtkVRMLImporter(IntPtr native,
                            [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst) { }

  /// <summary>
  /// No importer-specific resources are released; both branches defer to the base Dispose.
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
