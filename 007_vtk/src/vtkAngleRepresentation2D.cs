/*
 * Wraps a native 2D angle representation, a subclass of vtkAngleRepresentation, so
 * SetHandleRepresentation and InstantiateHandleRepresentation are inherited. Its own methods
 * convert m_instance with Module1.la and throw ApplicationException on zero before calling jt or
 * lb; the parameterless constructor gets its pointer from lc.
 */
namespace vtk {
public class vtkAngleRepresentation2D : vtkAngleRepresentation {
/// <summary>
/// The class name is read through jt on la's pointer and copied by PtrToStringAnsi into a managed
/// string.
/// </summary>
public unsafe string GetClassName() { global::vtkAngleRepresentation2D* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn4; System.IntPtr Ref13 = m_instance; ret = global::Module1.la((global::vtkObjectBase*)Ref13.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn4 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn4); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
public unsafe vtkAngleRepresentation2D NewInstance() { global::vtkAngleRepresentation2D* ret; System.IntPtr __mkRetVal; global::vtkAngleRepresentation2D* NativeNewInstanceRet4; System.IntPtr Ref14 = m_instance; ret = global::Module1.la((global::vtkObjectBase*)Ref14.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet4 = global::Module1.lb(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet4); return new vtkAngleRepresentation2D(__mkRetVal, false); } 
/// <summary>
/// Two checks are needed: ke's result must be nonzero, and that result is passed to la, whose value
/// is wrapped with bConst false.
/// </summary>
public static unsafe vtkAngleRepresentation2D SafeDownCast(vtkObject o) { global::vtkObject* downCastPtr; System.IntPtr __mkRetVal; global::vtkAngleRepresentation2D* NativeSafeDownCastRet3; System.IntPtr temp86 = ((vtkObjectBase) o).GetNativePointer(); downCastPtr = global::Module1.ke((global::vtkObjectBase* ) temp86.ToPointer()); if (!(0 != (nint)downCastPtr)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeSafeDownCastRet3 = global::Module1.la((global::vtkObjectBase*)downCastPtr); __mkRetVal = new System.IntPtr((void*)NativeSafeDownCastRet3); return new vtkAngleRepresentation2D(__mkRetVal, false); } 
public unsafe vtkAngleRepresentation2D() : base(false) {
bool created = false;


// Should lc or SetNativePointer throw, created is still false, so the finally runs Dispose(true)
// and the exception then continues.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.lc());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
public vtkAngleRepresentation2D([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
/// <summary>
/// Adopts an existing native pointer, as NewInstance and SafeDownCast do; bConst is forwarded as
/// given.
/// </summary>
public vtkAngleRepresentation2D(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
private void Destruct()
{}
protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
if (disposing) {try {
;
} finally {
base.Dispose(true);
}} else base.Dispose(false);
}

}
}
