/*
 * Wraps a native contour line interpolator under the poly data interpolator wrapper. Members cast
 * m_instance to this class's native type, throw ApplicationException on a zero result, then call
 * native code. GetClassName, NewInstance and SafeDownCast are its only operations beyond
 * construction and disposal; everything else comes from the base wrappers.
 */
using System;

namespace vtk {
public class vtkPolygonalSurfaceContourLineInterpolator : vtkPolyDataContourLineInterpolator {
public unsafe string GetClassName() {
global::vtkPolygonalSurfaceContourLineInterpolator* interpolator;
nint namePointer;
sbyte* name;
IntPtr instance = m_instance;
// Uses this class's own cast rather than the base class's, so the check is against this class's
// native type.
interpolator = Module1.agf((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)interpolator)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
name = Module1.jt((global::vtkObjectBase*)interpolator);
namePointer = new IntPtr((void*)name);
return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
}
public unsafe vtkPolygonalSurfaceContourLineInterpolator NewInstance() {
global::vtkPolygonalSurfaceContourLineInterpolator* interpolator;
nint createdPointer;
global::vtkPolygonalSurfaceContourLineInterpolator* created;
IntPtr instance = m_instance;
interpolator = Module1.agf((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)interpolator)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
// Wraps the newly created native object in a new managed instance, with false as the second
// constructor argument.
created = Module1.agg(interpolator);
createdPointer = new IntPtr((void*)created);
return new vtkPolygonalSurfaceContourLineInterpolator(createdPointer, false);
}
/// <summary>
/// Static: a vtkObject whose native object fails the first cast causes ApplicationException rather
/// than a wrapper, and a null o fails at GetNativePointer.
/// </summary>
public static unsafe vtkPolygonalSurfaceContourLineInterpolator SafeDownCast(vtkObject o) {
global::vtkObject* obj;
nint interpolatorPointer;
global::vtkPolygonalSurfaceContourLineInterpolator* interpolator;
IntPtr objPointer = o.GetNativePointer();
obj = Module1.ke((global::vtkObjectBase*)objPointer.ToPointer());
if (!(0 != (nint)obj)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
interpolator = Module1.agf((global::vtkObjectBase*)obj);
interpolatorPointer = new IntPtr((void*)interpolator);
return new vtkPolygonalSurfaceContourLineInterpolator(interpolatorPointer, false);
}
public unsafe vtkPolygonalSurfaceContourLineInterpolator() : base(false) {
bool created = false;
try {
// Creates the native object with this class's own factory call. If that call or SetNativePointer
// throws, base.Dispose(true) runs before the exception propagates.
nint native = new IntPtr((void*)Module1.agh());
SetNativePointer(native);
created = true;
} finally {
if (!created) {
base.Dispose(true);
}
}
}
public vtkPolygonalSurfaceContourLineInterpolator([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}
public vtkPolygonalSurfaceContourLineInterpolator(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
