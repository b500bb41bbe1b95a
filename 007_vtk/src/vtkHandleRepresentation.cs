/*
 * Wraps a native handle representation: GetClassName and NewInstance convert m_instance with
 * Module1.kx, throw ApplicationException on zero, and then call jt or up.
 * vtkAngleRepresentation.SetHandleRepresentation applies the same kx conversion to its argument.
 * Unlike the other wrappers, Dispose(true) calls Destruct before the base Dispose.
 */
namespace vtk {
public class vtkHandleRepresentation : vtkWidgetRepresentation {
public unsafe string GetClassName() { global::vtkHandleRepresentation* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn7; System.IntPtr Ref21 = m_instance; ret = global::Module1.kx((global::vtkObjectBase*)Ref21.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn7 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn7); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
/// <summary>
/// up's pointer is wrapped with bConst false as a new managed object.
/// </summary>
public unsafe vtkHandleRepresentation NewInstance() { global::vtkHandleRepresentation* ret; System.IntPtr __mkRetVal; global::vtkHandleRepresentation* NativeNewInstanceRet7; System.IntPtr Ref22 = m_instance; ret = global::Module1.kx((global::vtkObjectBase*)Ref22.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet7 = global::Module1.up(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet7); return new vtkHandleRepresentation(__mkRetVal, false); } 
public unsafe vtkHandleRepresentation() : base(false) {
bool created = false;


// The pointer comes from jr. If jr or SetNativePointer throws, Dispose(true) runs in the finally
// with created still false.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.jr());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
public vtkHandleRepresentation([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
public vtkHandleRepresentation(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
private void Destruct()
{}
protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
if (disposing) {try {
// Destruct has an empty body, so the finally's base.Dispose(true) is the only other step.
Destruct();

} finally {
base.Dispose(true);
}} else base.Dispose(false);
}

}
}
