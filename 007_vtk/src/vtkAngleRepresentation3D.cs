/*
 * Wraps a native 3D angle representation under vtkAngleRepresentation and mirrors the 2D wrapper
 * with different entry points: ld converts m_instance, le backs NewInstance, and lf supplies the
 * pointer for the parameterless constructor. A zero result from ld, or from ke in SafeDownCast,
 * raises ApplicationException before anything else is called.
 */
namespace vtk {
public class vtkAngleRepresentation3D : vtkAngleRepresentation {
/// <summary>
/// PtrToStringAnsi stops at the first zero byte of the text jt returns.
/// </summary>
public unsafe string GetClassName() { global::vtkAngleRepresentation3D* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn5; System.IntPtr Ref15 = m_instance; ret = global::Module1.ld((global::vtkObjectBase*)Ref15.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn5 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn5); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
/// <summary>
/// The result of le is placed in a new wrapper with bConst false; this object's m_instance is not
/// modified.
/// </summary>
public unsafe vtkAngleRepresentation3D NewInstance() { global::vtkAngleRepresentation3D* ret; System.IntPtr __mkRetVal; global::vtkAngleRepresentation3D* NativeNewInstanceRet5; System.IntPtr Ref16 = m_instance; ret = global::Module1.ld((global::vtkObjectBase*)Ref16.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet5 = global::Module1.le(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet5); return new vtkAngleRepresentation3D(__mkRetVal, false); } 
public static unsafe vtkAngleRepresentation3D SafeDownCast(vtkObject o) { global::vtkObject* downCastPtr; System.IntPtr __mkRetVal; global::vtkAngleRepresentation3D* NativeSafeDownCastRet4; System.IntPtr temp87 = ((vtkObjectBase) o).GetNativePointer(); downCastPtr = global::Module1.ke((global::vtkObjectBase* ) temp87.ToPointer()); if (!(0 != (nint)downCastPtr)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeSafeDownCastRet4 = global::Module1.ld((global::vtkObjectBase*)downCastPtr); __mkRetVal = new System.IntPtr((void*)NativeSafeDownCastRet4); return new vtkAngleRepresentation3D(__mkRetVal, false); } 
public unsafe vtkAngleRepresentation3D() : base(false) {
bool created = false;


// created becomes true only after SetNativePointer returns; on any earlier throw the finally calls
// Dispose(true) and the exception propagates.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.lf());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
public vtkAngleRepresentation3D([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
public vtkAngleRepresentation3D(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
private void Destruct()
{}
/// <summary>
/// The disposing flag selects which base call runs, with the true case routed through a finally
/// block.
/// </summary>
protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
if (disposing) {try {
;
} finally {
base.Dispose(true);
}} else base.Dispose(false);
}

}
}
