/*
 * Wraps a native point placer that works with props. Each member casts m_instance to the native
 * placer type, throws ApplicationException when the cast gives zero, then forwards to one native
 * call. HasProp and GetNumberOfProps return ints straight from native code. SafeDownCast builds a
 * wrapper from any vtkObject's native pointer.
 */
using System;

namespace vtk {
public class vtkPolyDataPointPlacer : vtkPointPlacer {
public unsafe string GetClassName() {
global::vtkPolyDataPointPlacer* placer;
nint namePointer;
sbyte* name;
IntPtr instance = m_instance;
placer = Module1.afo((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)placer)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
name = Module1.jt((global::vtkObjectBase*)placer);
namePointer = new IntPtr((void*)name);
return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
}
public unsafe vtkPolyDataPointPlacer NewInstance() {
global::vtkPolyDataPointPlacer* placer;
nint createdPointer;
global::vtkPolyDataPointPlacer* created;
IntPtr instance = m_instance;
placer = Module1.afo((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)placer)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
created = Module1.afp(placer);
createdPointer = new IntPtr((void*)created);
return new vtkPolyDataPointPlacer(createdPointer, false);
}
/// <summary>
/// Static: starts from o's native pointer, so a null o fails at GetNativePointer with
/// NullReferenceException, and a failed first cast throws ApplicationException.
/// </summary>
public static unsafe vtkPolyDataPointPlacer SafeDownCast(vtkObject o) {
global::vtkObject* obj;
nint placerPointer;
global::vtkPolyDataPointPlacer* placer;
IntPtr objPointer = o.GetNativePointer();
obj = Module1.ke((global::vtkObjectBase*)objPointer.ToPointer());
if (!(0 != (nint)obj)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
placer = Module1.afo((global::vtkObjectBase*)obj);
placerPointer = new IntPtr((void*)placer);
return new vtkPolyDataPointPlacer(placerPointer, false);
}
/// <summary>
/// The prop argument is cast and checked before the placer itself, so a bad argument throws before
/// m_instance is read.
/// </summary>
public unsafe int HasProp(vtkProp arg0) {
global::vtkPolyDataPointPlacer* placer;
global::vtkProp* prop;
IntPtr instance;
IntPtr propPointer = arg0.GetNativePointer();
prop = Module1.ka((global::vtkObjectBase*)propPointer.ToPointer());
if (!(0 != (nint)prop)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
instance = m_instance;
placer = Module1.afo((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)placer)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
// The int comes back unchanged from native code; no conversion to bool happens here.
return Module1.afr(placer, prop);
}
public unsafe int GetNumberOfProps() {
global::vtkPolyDataPointPlacer* placer;
IntPtr instance = m_instance;
placer = Module1.afo((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)placer)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
// The count is returned exactly as the native call gives it.
return Module1.afs(placer);
}
/// <summary>
/// Uses the same guarded construction as the other wrappers: if creating or storing the native
/// pointer throws, base.Dispose(true) runs before the exception propagates.
/// </summary>
public unsafe vtkPolyDataPointPlacer() : base(false) {
bool created = false;
try {
nint native = new IntPtr((void*)Module1.afq());
SetNativePointer(native);
created = true;
} finally {
if (!created) {
base.Dispose(true);
}
}
}
public vtkPolyDataPointPlacer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}
public vtkPolyDataPointPlacer(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
