/*
 * Wraps a native handle representation built from polygonal data. Each member casts m_instance to
 * the native representation type, throws ApplicationException when the cast gives zero, then makes
 * one native call. The setters take managed vtkPolyData or vtkProperty wrappers, unwrap their
 * native pointers and check that cast too before touching the representation. GetHandle goes the
 * other way and wraps the returned native pointer in a new managed vtkPolyData.
 */
using System;

namespace vtk {
public class vtkPolygonalHandleRepresentation3D : vtkHandleRepresentation {
public unsafe string GetClassName() {
global::vtkPolygonalHandleRepresentation3D* representation;
nint namePointer;
sbyte* name;
IntPtr instance = m_instance;
representation = Module1.aft((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)representation)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
name = Module1.jt((global::vtkObjectBase*)representation);
namePointer = new IntPtr((void*)name);
return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
}
/// <summary>
/// Each call yields a new managed wrapper around the newly created native object.
/// </summary>
public unsafe vtkPolygonalHandleRepresentation3D NewInstance() {
global::vtkPolygonalHandleRepresentation3D* representation;
nint createdPointer;
global::vtkPolygonalHandleRepresentation3D* created;
IntPtr instance = m_instance;
representation = Module1.aft((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)representation)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
created = Module1.afu(representation);
createdPointer = new IntPtr((void*)created);
return new vtkPolygonalHandleRepresentation3D(createdPointer, false);
}
/// <summary>
/// Static: a vtkObject whose native object fails the first cast causes ApplicationException rather
/// than a wrapper.
/// </summary>
public static unsafe vtkPolygonalHandleRepresentation3D SafeDownCast(vtkObject o) {
global::vtkObject* obj;
nint representationPointer;
global::vtkPolygonalHandleRepresentation3D* representation;
IntPtr objPointer = o.GetNativePointer();
obj = Module1.ke((global::vtkObjectBase*)objPointer.ToPointer());
if (!(0 != (nint)obj)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
representation = Module1.aft((global::vtkObjectBase*)obj);
representationPointer = new IntPtr((void*)representation);
return new vtkPolygonalHandleRepresentation3D(representationPointer, false);
}
/// <summary>
/// Order matters here. arg0 is unwrapped and cast first, so a vtkPolyData whose native object fails
/// the cast throws before the representation is checked, and a null arg0 throws
/// NullReferenceException at GetNativePointer.
/// </summary>
public unsafe void SetHandle(vtkPolyData arg0) {
global::vtkPolygonalHandleRepresentation3D* representation;
global::vtkPolyData* polyData;
IntPtr instance;
IntPtr polyDataPointer = arg0.GetNativePointer();
polyData = Module1.ol((global::vtkObjectBase*)polyDataPointer.ToPointer());
if (!(0 != (nint)polyData)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
instance = m_instance;
representation = Module1.aft((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)representation)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afw(representation, polyData);
}
/// <summary>
/// Returns a new vtkPolyData wrapper on every call. Two calls give two distinct managed objects
/// even when the native pointer is the same, so reference equality between them is false.
/// </summary>
public unsafe vtkPolyData GetHandle() {
global::vtkPolygonalHandleRepresentation3D* representation;
nint handlePointer;
global::vtkPolyData* handle;
IntPtr instance = m_instance;
representation = Module1.aft((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)representation)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
handle = Module1.afx(representation);
handlePointer = new IntPtr((void*)handle);
return new vtkPolyData(handlePointer, false);
}
/// <summary>
/// Same pattern as SetHandle, but the argument is cast to the native property type.
/// </summary>
public unsafe void SetProperty(vtkProperty arg0) {
global::vtkPolygonalHandleRepresentation3D* representation;
global::vtkProperty* property;
IntPtr instance;
IntPtr propertyPointer = arg0.GetNativePointer();
property = Module1.vv((global::vtkObjectBase*)propertyPointer.ToPointer());
if (!(0 != (nint)property)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
instance = m_instance;
representation = Module1.aft((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)representation)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afy(representation, property);
}
/// <summary>
/// Checks and their order match SetProperty; the only difference is the native call at the end.
/// </summary>
public unsafe void SetSelectedProperty(vtkProperty arg0) {
global::vtkPolygonalHandleRepresentation3D* representation;
global::vtkProperty* property;
IntPtr instance;
IntPtr propertyPointer = arg0.GetNativePointer();
property = Module1.vv((global::vtkObjectBase*)propertyPointer.ToPointer());
if (!(0 != (nint)property)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
instance = m_instance;
representation = Module1.aft((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)representation)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afz(representation, property);
}
public unsafe vtkPolygonalHandleRepresentation3D() : base(false) {
bool created = false;
try {
// The native object is created first and its pointer stored. A failure in either step leaves
// created false, so the finally releases through base.Dispose(true).
nint native = new IntPtr((void*)Module1.afv());
SetNativePointer(native);
created = true;
} finally {
if (!created) {
base.Dispose(true);
}
}
}
public vtkPolygonalHandleRepresentation3D([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}
public vtkPolygonalHandleRepresentation3D(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
}
protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
if (disposing) {
try {
} finally {
base.Dispose(true);
}
return;
}
base.Dispose(false);
}
}
}
