/*
 * Wraps a native point widget for managed callers. Every instance method first turns the stored
 * m_instance handle into a typed native pointer through one cast call, throws ApplicationException
 * when that cast yields zero, and only then forwards its arguments to a single native call.
 * Results come back as plain ints, as a managed string or array copied from native memory, or as a
 * new managed wrapper around a returned pointer. The parameterless constructor creates the native
 * object and stores it with SetNativePointer; Dispose hands cleanup to the base class.
 */
using System;

namespace vtk {
public class vtkPointWidget : vtk3DWidget {
/// <summary>
/// Reads the native class name. Marshal.PtrToStringAnsi copies the returned char pointer into a
/// managed string, so the result does not depend on the native buffer after the method returns.
/// </summary>
public unsafe string GetClassName() {
global::vtkPointWidget* widget;
nint namePointer;
sbyte* name;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
// A zero pointer means the cast failed, so the method stops before passing a null object to native
// code; every member below repeats this guard.
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
name = Module1.jt((global::vtkObjectBase*)widget);
namePointer = new IntPtr((void*)name);
return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
}
/// <summary>
/// Asks the native object for a fresh instance and wraps the returned pointer in a new
/// vtkPointWidget, passing false as the second constructor argument; the result is a separate
/// managed object from this one.
/// </summary>
public unsafe vtkPointWidget NewInstance() {
global::vtkPointWidget* widget;
nint createdPointer;
global::vtkPointWidget* created;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
created = Module1.ael(widget);
createdPointer = new IntPtr((void*)created);
return new vtkPointWidget(createdPointer, false);
}
/// <summary>
/// Static: works from the native pointer of any managed vtkObject rather than from m_instance, so
/// no existing point widget is needed; a null o fails at GetNativePointer with
/// NullReferenceException.
/// </summary>
public static unsafe vtkPointWidget SafeDownCast(vtkObject o) {
global::vtkObject* obj;
nint widgetPointer;
global::vtkPointWidget* widget;
IntPtr objPointer = o.GetNativePointer();
obj = Module1.ke((global::vtkObjectBase*)objPointer.ToPointer());
// If o's native object does not pass the first cast, the method throws instead of returning a
// wrapper.
if (!(0 != (nint)obj)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
widget = Module1.aek((global::vtkObjectBase*)obj);
widgetPointer = new IntPtr((void*)widget);
return new vtkPointWidget(widgetPointer, false);
}
/// <summary>
/// Both pointers must pass their casts before the native call. The argument is checked first, so a
/// pd that fails its cast throws before m_instance is read.
/// </summary>
public unsafe void GetPolyData(vtkPolyData pd) {
global::vtkPointWidget* widget;
global::vtkPolyData* polyData;
IntPtr instance;
IntPtr polyDataPointer = pd.GetNativePointer();
polyData = Module1.ol((global::vtkObjectBase*)polyDataPointer.ToPointer());
if (!(0 != (nint)polyData)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afl(widget, polyData);
}
/// <summary>
/// The three coordinates are passed straight through, with no range checks on the managed side.
/// </summary>
public unsafe void SetPosition(double x, double y, double z) {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aem(widget, x, y, z);
}
/// <summary>
/// Returns a new three-element array on each call.
/// </summary>
public unsafe double[] GetPosition() {
global::vtkPointWidget* widget;
double* values;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
// values points into native memory and is read only inside this method.
values = Module1.aen(widget);
double[] position = new double[3];
// Copies exactly three doubles: a native position of (1.5, 0, -2) becomes new double[] {1.5, 0,
// -2}. Later native changes do not reach an array that has already been returned.
for (int i = 0; i < position.Length; i++) {
position[i] = values[i];
}
return position;
}
/// <summary>
/// The int is forwarded unchanged with no managed-side validation. OutlineOn and OutlineOff take no
/// argument and make their own native calls.
/// </summary>
public unsafe void SetOutline(int o) {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aeo(widget, o);
}
public unsafe int GetOutline() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
return Module1.aep(widget);
}
public unsafe void OutlineOn() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aeq(widget);
}
public unsafe void OutlineOff() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aer(widget);
}
/// <summary>
/// The X, Y and Z shadow groups follow the same pattern. Each axis has its own setter, getter and
/// On/Off pair, and each of these is a separate native call.
/// </summary>
public unsafe void SetXShadows(int o) {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aes(widget, o);
}
public unsafe int GetXShadows() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
return Module1.aet(widget);
}
public unsafe void XShadowsOn() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aeu(widget);
}
public unsafe void XShadowsOff() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aev(widget);
}
/// <summary>
/// Same shape as the X group, with its own native calls.
/// </summary>
public unsafe void SetYShadows(int o) {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aew(widget, o);
}
public unsafe int GetYShadows() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
return Module1.aex(widget);
}
public unsafe void YShadowsOn() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aey(widget);
}
public unsafe void YShadowsOff() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.aez(widget);
}
/// <summary>
/// Same shape as the X and Y groups, with its own native calls.
/// </summary>
public unsafe void SetZShadows(int o) {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afa(widget, o);
}
public unsafe int GetZShadows() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
return Module1.afb(widget);
}
public unsafe void ZShadowsOn() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afc(widget);
}
public unsafe void ZShadowsOff() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afd(widget);
}
/// <summary>
/// mode is forwarded unchanged. The On/Off pair below uses separate native calls rather than
/// calling this setter.
/// </summary>
public unsafe void SetTranslationMode(int mode) {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afe(widget, mode);
}
public unsafe int GetTranslationMode() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
return Module1.aff(widget);
}
public unsafe void TranslationModeOn() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afg(widget);
}
public unsafe void TranslationModeOff() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afh(widget);
}
/// <summary>
/// AllOn and AllOff each make one native call of their own and do not call the per-axis On/Off
/// methods of this class.
/// </summary>
public unsafe void AllOn() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afi(widget);
}
public unsafe void AllOff() {
global::vtkPointWidget* widget;
IntPtr instance = m_instance;
widget = Module1.aek((global::vtkObjectBase*)instance.ToPointer());
if (!(0 != (nint)widget)) {
throw new System.ApplicationException("Could not downcast pointer to native class.");
}
Module1.afj(widget);
}
/// <summary>
/// Passes false to the base constructor, then creates the native object and stores its pointer.
/// </summary>
public unsafe vtkPointWidget() : base(false) {
bool created = false;
try {
// Native creation and SetNativePointer run inside try, so the finally can tell whether both steps
// finished.
nint native = new IntPtr((void*)Module1.afk());
SetNativePointer(native);
created = true;
} finally {
// If either step threw, created is still false, and base.Dispose(true) runs before the exception
// leaves the constructor.
if (!created) {
base.Dispose(true);
}
}
}
/// <summary>
/// Hands the flag to the base constructor and creates no native object itself.
/// </summary>
public vtkPointWidget([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}
/// <summary>
/// Wraps an existing native pointer. NewInstance and SafeDownCast reach this constructor with
/// bConst false.
/// </summary>
public vtkPointWidget(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
}
/// <summary>
/// Both branches only forward to base.Dispose, passing true when disposing is true and false
/// otherwise; this class keeps no state of its own to release.
/// </summary>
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
