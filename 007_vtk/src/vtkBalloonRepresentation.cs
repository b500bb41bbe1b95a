/*
 * Wraps a native balloon representation. Every instance method converts m_instance with Module1.ll
 * and throws ApplicationException on a zero pointer before its single Module1 call. Eight
 * parameterless setters each select a balloon layout by calling a different function, lo through
 * lv; no layout value is stored in this wrapper. NewInstance and SafeDownCast wrap pointers from
 * lm and ll, and the parameterless constructor gets its pointer from ly.
 */
namespace vtk {
public class vtkBalloonRepresentation : vtkWidgetRepresentation {
/// <summary>
/// The text returned via jt is copied into a managed string by PtrToStringAnsi.
/// </summary>
public unsafe string GetClassName() { global::vtkBalloonRepresentation* ret; System.IntPtr __mkRetVal; sbyte* NativestringReturn8; System.IntPtr Ref23 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref23.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativestringReturn8 = global::Module1.jt((global::vtkObjectBase*)ret); __mkRetVal = new System.IntPtr((void*)NativestringReturn8); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__mkRetVal); } 
/// <summary>
/// lm's pointer becomes a new wrapper with bConst false; this object's m_instance is left as it
/// was.
/// </summary>
public unsafe vtkBalloonRepresentation NewInstance() { global::vtkBalloonRepresentation* ret; System.IntPtr __mkRetVal; global::vtkBalloonRepresentation* NativeNewInstanceRet8; System.IntPtr Ref24 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref24.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeNewInstanceRet8 = global::Module1.lm(ret); __mkRetVal = new System.IntPtr((void*)NativeNewInstanceRet8); return new vtkBalloonRepresentation(__mkRetVal, false); } 
/// <summary>
/// Static: o's pointer goes through ke, which must give nonzero, and then through ll before
/// wrapping.
/// </summary>
public static unsafe vtkBalloonRepresentation SafeDownCast(vtkObject o) { global::vtkObject* downCastPtr; System.IntPtr __mkRetVal; global::vtkBalloonRepresentation* NativeSafeDownCastRet6; System.IntPtr temp90 = ((vtkObjectBase) o).GetNativePointer(); downCastPtr = global::Module1.ke((global::vtkObjectBase* ) temp90.ToPointer()); if (!(0 != (nint)downCastPtr)) throw new System.ApplicationException("Could not downcast pointer to native class."); NativeSafeDownCastRet6 = global::Module1.ll((global::vtkObjectBase*)downCastPtr); __mkRetVal = new System.IntPtr((void*)NativeSafeDownCastRet6); return new vtkBalloonRepresentation(__mkRetVal, false); } 
/// <summary>
/// The four image layouts map in order left, right, bottom, top to lo, lp, lq and lr. None takes an
/// argument, so the call itself is the whole setting.
/// </summary>
public unsafe void SetBalloonLayoutToImageLeft() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref25 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref25.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.lo(ret); } 
public unsafe void SetBalloonLayoutToImageRight() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref26 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref26.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.lp(ret); } 
public unsafe void SetBalloonLayoutToImageBottom() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref27 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref27.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.lq(ret); } 
public unsafe void SetBalloonLayoutToImageTop() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref28 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref28.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.lr(ret); } 
/// <summary>
/// The text layouts map left to ls and right to lt, but top comes before bottom here. TextTop
/// therefore calls lu and TextBottom calls lv, the reverse of the image group's order.
/// </summary>
public unsafe void SetBalloonLayoutToTextLeft() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref29 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref29.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.ls(ret); } 
public unsafe void SetBalloonLayoutToTextRight() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref30 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref30.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.lt(ret); } 
public unsafe void SetBalloonLayoutToTextTop() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref31 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref31.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.lu(ret); } 
public unsafe void SetBalloonLayoutToTextBottom() { global::vtkBalloonRepresentation* ret; System.IntPtr Ref32 = m_instance; ret = global::Module1.ll((global::vtkObjectBase*)Ref32.ToPointer()); if (!(0 != (nint)ret)) throw new System.ApplicationException("Could not downcast pointer to native class."); global::Module1.lv(ret); } 
public unsafe vtkBalloonRepresentation() : base(false) {
bool created = false;


// created turns true only after SetNativePointer. A throw from ly or SetNativePointer leaves it
// false, so the finally disposes this wrapper and the exception carries on.
try {
System.IntPtr ret = new System.IntPtr((void*)global::Module1.ly());
SetNativePointer(ret);
created = true;
} finally {
if (! created) Dispose(true);
}
}
public vtkBalloonRepresentation([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {}
/// <summary>
/// Adopts a native pointer without calling ly; NewInstance and SafeDownCast use it, with bConst
/// forwarded unchanged.
/// </summary>
public vtkBalloonRepresentation(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
private void Destruct()
{}
/// <summary>
/// The disposing flag picks whether base.Dispose receives true, inside a finally, or false.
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
