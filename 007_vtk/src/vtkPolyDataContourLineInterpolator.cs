/*
 * Wraps a native contour line interpolator. Each member casts m_instance to the native type,
 * throws ApplicationException on a zero result, then makes one native call. Only the class name, a
 * new instance, construction and disposal are exposed here.
 */
using System;

namespace vtk {
public class vtkPolyDataContourLineInterpolator : vtkContourLineInterpolator {
/// <summary>
/// The native name pointer is copied into a managed string, so the result does not depend on native
/// memory after return.
/// </summary>
public unsafe string GetClassName() {
global::vtkPolyDataContourLineInterpolator* interpolator;
nint namePointer;
sbyte* name;
IntPtr instance = m_instance;
interpolator = Module1.agd((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)interpolator)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
name = Module1.jt((global::vtkObjectBase*)interpolator);
namePointer = new IntPtr((void*)name);
return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
}
public unsafe vtkPolyDataContourLineInterpolator NewInstance() {
global::vtkPolyDataContourLineInterpolator* interpolator;
nint createdPointer;
global::vtkPolyDataContourLineInterpolator* created;
IntPtr instance = m_instance;
interpolator = Module1.agd((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)interpolator)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
// The created pointer is wrapped in a new managed object, with false as the second constructor
// argument.
created = Module1.age(interpolator);
createdPointer = new IntPtr((void*)created);
return new vtkPolyDataContourLineInterpolator(createdPointer, false);
}
public unsafe vtkPolyDataContourLineInterpolator() : base(false) {
bool created = false;
try {
nint native = new IntPtr((void*)Module1.jr());
SetNativePointer(native);
created = true;
} finally {
// If the native call or SetNativePointer threw, the base Dispose runs before the exception leaves
// the constructor.
if (!created) {
base.Dispose(true);
}
}
}
public vtkPolyDataContourLineInterpolator([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}
public vtkPolyDataContourLineInterpolator(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
