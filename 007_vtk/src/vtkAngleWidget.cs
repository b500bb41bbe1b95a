/*
 * Wraps a native angle widget: each instance method converts m_instance through Module1.lg and
 * throws ApplicationException on zero before its Module1 call. SetRepresentation attaches a
 * vtkAngleRepresentation converted by kv, and IsAngleValid passes lk's int result back unchanged.
 * The parameterless constructor obtains its pointer from lj.
 */
namespace vtk {
public class vtkAngleWidget : vtkAbstractWidget {
/// <summary>
/// jt gives a char pointer that PtrToStringAnsi copies into a new managed string.
/// </summary>
public unsafe string GetClassName() { global::vtkAngleWidget* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn6; System.IntPtr Ref17 = m_instance; ret = global::Module1.lg((global::vtkObjectBase*)Ref17.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn6 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn6); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
public unsafe vtkAngleWidget NewInstance() { global::vtkAngleWidget* ret; System.IntPtr __mkRetVal; global::vtkAngleWidget* NativeNewInstanceRet6; System.IntPtr Ref18 = m_instance; ret = global::Module1.lg((global::vtkObjectBase*)Ref18.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet6 = global::Module1.lh(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet6); return new vtkAngleWidget(__mkRetVal, false); } 
/// <summary>
/// Works on o's native pointer: ke must return nonzero, then lg's result is wrapped with bConst
/// false.
/// </summary>
public static unsafe vtkAngleWidget SafeDownCast(vtkObject o) { global::vtkObject* downCastPtr; System.IntPtr __mkRetVal; global::vtkAngleWidget* NativeSafeDownCastRet5; System.IntPtr temp88 = ((vtkObjectBase) o).GetNativePointer(); downCastPtr = global::Module1.ke((global::vtkObjectBase* ) temp88.ToPointer()); if (!(0 != (nint)downCastPtr)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeSafeDownCastRet5 = global::Module1.lg((global::vtkObjectBase*)downCastPtr); __mkRetVal = new System.IntPtr((void*)NativeSafeDownCastRet5); return new vtkAngleWidget(__mkRetVal, false); } 
/// <summary>
/// r is checked through kv before this widget is checked through lg, so a zero from either throws
/// and li is not reached. 2D and 3D angle representations qualify, since they derive from
/// vtkAngleRepresentation.
/// </summary>
public unsafe void SetRepresentation(vtkAngleRepresentation r) { global::vtkAngleWidget* ret; global::vtkAngleRepresentation* arg0; System.IntPtr temp89 = ((vtkObjectBase) r).GetNativePointer(); arg0 = global::Module1.kv((global::vtkObjectBase* ) temp89.ToPointer()); if (!(0 != (nint)arg0)) throw new System.ApplicationException("Could not downcast pointer to native class."); System.IntPtr Ref19 = m_instance; ret = global::Module1.lg((global::vtkObjectBase*)Ref19.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.li(ret, arg0); } 
/// <summary>
/// The int from lk is returned as is with no mapping to bool, so any value it gives reaches the
/// caller unchanged.
/// </summary>
public unsafe int IsAngleValid() { global::vtkAngleWidget* ret; System.IntPtr Ref20 = m_instance; ret = global::Module1.lg((global::vtkObjectBase*)Ref20.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); return global::Module1.lk(ret); } 
public unsafe vtkAngleWidget() : base(false) {
bool created = false;


// If lj or SetNativePointer throws, created stays false and Dispose(true) runs in the finally
// while the exception continues to the caller.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.lj());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
public vtkAngleWidget([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
public vtkAngleWidget(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
private void Destruct()
{}
/// <summary>
/// The disposing flag is passed on to the base Dispose; for true the call sits in a finally after
/// an empty try.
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
