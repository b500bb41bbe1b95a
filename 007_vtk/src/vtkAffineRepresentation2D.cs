/*
 * Wraps a native object in a managed class. Each instance method reads m_instance, passes it
 * through Module1.kf, and throws ApplicationException if that gives zero; only then does it
 * forward to a Module1 function. Wrapped arguments are converted and checked first, with kj for
 * vtkProperty2D and kk for vtkTextProperty. Returned pointers come back either as a string via
 * Marshal.PtrToStringAnsi or inside a new wrapper built by the pointer-taking constructor.
 */
namespace vtk {
public class vtkAffineRepresentation2D : vtkAffineRepresentation {
/// <summary>
/// PtrToStringAnsi copies the ANSI text up to its first zero byte into a managed string. Only kf's
/// result is checked, and a zero pointer from jt gives null.
/// </summary>
public unsafe string GetClassName() { global::vtkAffineRepresentation2D* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn1; System.IntPtr Ref0 = m_instance; ret = global::Module1.kf((global::vtkObjectBase*)Ref0.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn1 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn1); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
/// <summary>
/// Whatever kg returns is wrapped as a separate managed object with bConst false.
/// </summary>
public unsafe vtkAffineRepresentation2D NewInstance() { global::vtkAffineRepresentation2D* ret; System.IntPtr __mkRetVal; global::vtkAffineRepresentation2D* NativeNewInstanceRet1; System.IntPtr Ref1 = m_instance; ret = global::Module1.kf((global::vtkObjectBase*)Ref1.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet1 = global::Module1.kg(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet1); return new vtkAffineRepresentation2D(__mkRetVal, false); } 
/// <summary>
/// Static, so it works from o rather than m_instance: ke must give nonzero, and its result is
/// passed to kf and wrapped.
/// </summary>
public static unsafe vtkAffineRepresentation2D SafeDownCast(vtkObject o) { global::vtkObject* downCastPtr; System.IntPtr __mkRetVal; global::vtkAffineRepresentation2D* NativeSafeDownCastRet1; System.IntPtr temp79 = ((vtkObjectBase) o).GetNativePointer(); downCastPtr = global::Module1.ke((global::vtkObjectBase* ) temp79.ToPointer()); if (!(0 != (nint)downCastPtr)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeSafeDownCastRet1 = global::Module1.kf((global::vtkObjectBase*)downCastPtr); __mkRetVal = new System.IntPtr((void*)NativeSafeDownCastRet1); return new vtkAffineRepresentation2D(__mkRetVal, false); } 
public unsafe void SetOrigin(double ox, double oy, double oz) { global::vtkAffineRepresentation2D* ret; System.IntPtr Ref2 = m_instance; ret = global::Module1.kf((global::vtkObjectBase*)Ref2.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.kh(ret, ox, oy, oz); } 
/// <summary>
/// The argument's pointer is checked before this object's, so a vtkProperty2D that kj maps to zero
/// throws before kf or ko run. The two setters below keep this order, with kp, and with kk and kq.
/// </summary>
public unsafe void SetProperty(vtkProperty2D arg0) { global::vtkAffineRepresentation2D* ret; global::vtkProperty2D* arg1; System.IntPtr temp80 = ((vtkObjectBase) arg0).GetNativePointer(); arg1 = global::Module1.kj((global::vtkObjectBase* ) temp80.ToPointer()); if (!(0 != (nint)arg1)) throw new System.ApplicationException("Could not downcast pointer to native class."); System.IntPtr Ref3 = m_instance; ret = global::Module1.kf((global::vtkObjectBase*)Ref3.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.ko(ret, arg1); } 
public unsafe void SetSelectedProperty(vtkProperty2D arg0) { global::vtkAffineRepresentation2D* ret; global::vtkProperty2D* arg1; System.IntPtr temp81 = ((vtkObjectBase) arg0).GetNativePointer(); arg1 = global::Module1.kj((global::vtkObjectBase* ) temp81.ToPointer()); if (!(0 != (nint)arg1)) throw new System.ApplicationException("Could not downcast pointer to native class."); System.IntPtr Ref4 = m_instance; ret = global::Module1.kf((global::vtkObjectBase*)Ref4.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.kp(ret, arg1); } 
public unsafe void SetTextProperty(vtkTextProperty arg0) { global::vtkAffineRepresentation2D* ret; global::vtkTextProperty* arg1; System.IntPtr temp82 = ((vtkObjectBase) arg0).GetNativePointer(); arg1 = global::Module1.kk((global::vtkObjectBase* ) temp82.ToPointer()); if (!(0 != (nint)arg1)) throw new System.ApplicationException("Could not downcast pointer to native class."); System.IntPtr Ref5 = m_instance; ret = global::Module1.kf((global::vtkObjectBase*)Ref5.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.kq(ret, arg1); } 
public unsafe vtkAffineRepresentation2D() : base(false) {
bool created = false;


// If kn or SetNativePointer throws, created stays false and the finally calls Dispose(true); the
// exception still reaches the caller.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.kn());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
/// <summary>
/// No Module1 function is called, so no native object is made here; donothing goes to the base
/// unchanged.
/// </summary>
public vtkAffineRepresentation2D([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
public vtkAffineRepresentation2D(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
private void Destruct()
{}
/// <summary>
/// With disposing true, base.Dispose(true) sits in a finally so it runs even past the empty try;
/// otherwise base.Dispose(false) is called directly.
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
