/*
 * Wraps a native angle representation: methods convert m_instance with Module1.kv, throw
 * ApplicationException on a zero result, then forward. kv also converts the argument of
 * vtkAngleWidget.SetRepresentation, so both classes rely on it. A handle representation can be
 * passed in with SetHandleRepresentation, and InstantiateHandleRepresentation calls kz with only
 * this object.
 */
namespace vtk {
public class vtkAngleRepresentation : vtkWidgetRepresentation {
public unsafe string GetClassName() { global::vtkAngleRepresentation* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn3; System.IntPtr Ref9 = m_instance; ret = global::Module1.kv((global::vtkObjectBase*)Ref9.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn3 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn3); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
public unsafe vtkAngleRepresentation NewInstance() { global::vtkAngleRepresentation* ret; System.IntPtr __mkRetVal; global::vtkAngleRepresentation* NativeNewInstanceRet3; System.IntPtr Ref10 = m_instance; ret = global::Module1.kv((global::vtkObjectBase*)Ref10.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet3 = global::Module1.kw(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet3); return new vtkAngleRepresentation(__mkRetVal, false); } 
/// <summary>
/// handle goes through kx, the same function vtkHandleRepresentation applies to its own m_instance.
/// A zero result throws before this object's pointer is checked or ky runs.
/// </summary>
public unsafe void SetHandleRepresentation(vtkHandleRepresentation handle) { global::vtkAngleRepresentation* ret; global::vtkHandleRepresentation* arg0; System.IntPtr temp85 = ((vtkObjectBase) handle).GetNativePointer(); arg0 = global::Module1.kx((global::vtkObjectBase* ) temp85.ToPointer()); if (!(0 != (nint)arg0)) throw new System.ApplicationException("Could not downcast pointer to native class."); System.IntPtr Ref11 = m_instance; ret = global::Module1.kv((global::vtkObjectBase*)Ref11.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.ky(ret, arg0); } 
/// <summary>
/// kz receives only this object's pointer, so the instance check is its single guard.
/// </summary>
public unsafe void InstantiateHandleRepresentation() { global::vtkAngleRepresentation* ret; System.IntPtr Ref12 = m_instance; ret = global::Module1.kv((global::vtkObjectBase*)Ref12.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.kz(ret); } 
public unsafe vtkAngleRepresentation() : base(false) {
bool created = false;


// jr supplies the native pointer. If it or SetNativePointer throws, created stays false and
// Dispose(true) runs in the finally before the exception propagates.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.jr());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
/// <summary>
/// Passes donothing to the base and calls nothing in Module1, so no native object is created.
/// </summary>
public vtkAngleRepresentation([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
public vtkAngleRepresentation(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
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
