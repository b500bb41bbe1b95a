/*
 * Managed wrapper for a widget object that follows the same pattern as the representation
 * wrappers: each instance method converts m_instance with Module1.kr and throws
 * ApplicationException on zero before calling into Module1. SetRepresentation attaches a
 * vtkAffineRepresentation, whose pointer goes through kb and is checked before this widget's own.
 */
namespace vtk {
public class vtkAffineWidget : vtkAbstractWidget {
public unsafe string GetClassName() { global::vtkAffineWidget* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn2; System.IntPtr Ref6 = m_instance; ret = global::Module1.kr((global::vtkObjectBase*)Ref6.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn2 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn2); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
/// <summary>
/// The pointer from ks is wrapped with bConst false in a new managed object, distinct from this
/// one.
/// </summary>
public unsafe vtkAffineWidget NewInstance() { global::vtkAffineWidget* ret; System.IntPtr __mkRetVal; global::vtkAffineWidget* NativeNewInstanceRet2; System.IntPtr Ref7 = m_instance; ret = global::Module1.kr((global::vtkObjectBase*)Ref7.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet2 = global::Module1.ks(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet2); return new vtkAffineWidget(__mkRetVal, false); } 
/// <summary>
/// ke's result must be nonzero or ApplicationException is thrown; kr's result is then wrapped as
/// given.
/// </summary>
public static unsafe vtkAffineWidget SafeDownCast(vtkObject o) { global::vtkObject* downCastPtr; System.IntPtr __mkRetVal; global::vtkAffineWidget* NativeSafeDownCastRet2; System.IntPtr temp83 = ((vtkObjectBase) o).GetNativePointer(); downCastPtr = global::Module1.ke((global::vtkObjectBase* ) temp83.ToPointer()); if (!(0 != (nint)downCastPtr)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeSafeDownCastRet2 = global::Module1.kr((global::vtkObjectBase*)downCastPtr); __mkRetVal = new System.IntPtr((void*)NativeSafeDownCastRet2); return new vtkAffineWidget(__mkRetVal, false); } 
/// <summary>
/// Because r is typed as vtkAffineRepresentation, any subclass such as vtkAffineRepresentation2D is
/// accepted, as long as kb maps its pointer to nonzero. kt is called only after both checks pass.
/// </summary>
public unsafe void SetRepresentation(vtkAffineRepresentation r) { global::vtkAffineWidget* ret; global::vtkAffineRepresentation* arg0; System.IntPtr temp84 = ((vtkObjectBase) r).GetNativePointer(); arg0 = global::Module1.kb((global::vtkObjectBase* ) temp84.ToPointer()); if (!(0 != (nint)arg0)) throw new System.ApplicationException("Could not downcast pointer to native class."); System.IntPtr Ref8 = m_instance; ret = global::Module1.kr((global::vtkObjectBase*)Ref8.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.kt(ret, arg0); } 
public unsafe vtkAffineWidget() : base(false) {
bool created = false;


// created turns true only after SetNativePointer returns. A throw from ku therefore leaves it
// false, and the finally disposes the half-built wrapper before the exception propagates.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.ku());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
public vtkAffineWidget([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
/// <summary>
/// Used by NewInstance and SafeDownCast to adopt a pointer; bConst is passed to the base unchanged.
/// </summary>
public vtkAffineWidget(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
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
