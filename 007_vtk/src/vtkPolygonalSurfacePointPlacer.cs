/*
 * Wraps a native point placer under the poly data placer wrapper, adding only its own cast, class
 * name, instance creation and SafeDownCast. Each member casts m_instance to this native type,
 * throws ApplicationException on a zero result, then makes one native call. Prop queries come from
 * the base wrapper.
 */
using System;

namespace vtk {
public class vtkPolygonalSurfacePointPlacer : vtkPolyDataPointPlacer {
public unsafe string GetClassName() {
global::vtkPolygonalSurfacePointPlacer* placer;
nint namePointer;
sbyte* name;
IntPtr instance = m_instance;
// Checked against this class's native type, not the base placer's.
placer = Module1.aga((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)placer)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
name = Module1.jt((global::vtkObjectBase*)placer);
namePointer = new IntPtr((void*)name);
return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
}
public unsafe vtkPolygonalSurfacePointPlacer NewInstance() {
global::vtkPolygonalSurfacePointPlacer* placer;
nint createdPointer;
global::vtkPolygonalSurfacePointPlacer* created;
IntPtr instance = m_instance;
placer = Module1.aga((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)placer)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
// The new native object is wrapped with false as the second constructor argument, as in
// SafeDownCast below.
created = Module1.agb(placer);
createdPointer = new IntPtr((void*)created);
return new vtkPolygonalSurfacePointPlacer(createdPointer, false);
}
public static unsafe vtkPolygonalSurfacePointPlacer SafeDownCast(vtkObject o) {
global::vtkObject* obj;
nint placerPointer;
global::vtkPolygonalSurfacePointPlacer* placer;
IntPtr objPointer = o.GetNativePointer();
// A failed first cast throws ApplicationException, so no wrapper is built for an unsuitable
// object.
obj = Module1.ke((global::vtkObjectBase*)objPointer.ToPointer());
if (!(0 != (nint)obj)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
placer = Module1.aga((global::vtkObjectBase*)obj);
placerPointer = new IntPtr((void*)placer);
return new vtkPolygonalSurfacePointPlacer(placerPointer, false);
}
/// <summary>
/// Passes false to the base constructor, creates the native object and stores it; on failure, the
/// finally hands cleanup to base.Dispose(true).
/// </summary>
public unsafe vtkPolygonalSurfacePointPlacer() : base(false) {
bool created = false;
try {
nint native = new IntPtr((void*)Module1.agc());
SetNativePointer(native);
created = true;
} finally {
if (!created) {
base.Dispose(true);
}
}
}
public vtkPolygonalSurfacePointPlacer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}
public vtkPolygonalSurfacePointPlacer(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
}
/// <summary>
/// Forwards the disposing flag unchanged to the base; this class has no state of its own.
/// </summary>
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
