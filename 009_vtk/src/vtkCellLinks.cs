/*
 * Wraps a native cell-links object in a managed class. Each instance method reads the native
 * pointer held in m_instance, passes it through Module1.adh, throws ApplicationException if that
 * yields zero, and then forwards its arguments unchanged to one Module1 entry point, returning
 * that result as a managed value. No state is kept on the managed side beyond the inherited native
 * pointer, so every method other than the constructors and Dispose ends in a native call.
 * NewInstance and SafeDownCast build new managed wrappers with bConst false around the pointer
 * they obtain, while the parameterless constructor creates its native object through Module1.adp.
 */
namespace vtk {
using System;
public class vtkCellLinks : vtkObject {
public unsafe string GetClassName() {
global::vtkCellLinks *arg0;
global::System.IntPtr ptrToReturnValue;
sbyte *ptrResult;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
// A zero result stops the call here, so the native method below is never handed a null object
// pointer; the same guard is repeated in every method of this class.
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
ptrResult = global::Module1.vo((global::vtkObjectBase*) arg0);
ptrToReturnValue = new global::System.IntPtr(ptrResult);
// PtrToStringAnsi copies the null-terminated ANSI text into a new managed string and returns null
// if the pointer is zero.
return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptrToReturnValue);
}
public unsafe vtkCellLinks NewInstance() {
global::vtkCellLinks *arg0;
global::System.IntPtr ptrToReturnValue;
global::vtkCellLinks* ptrResult;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
ptrResult = global::Module1.adi(arg0);
ptrToReturnValue = new global::System.IntPtr(ptrResult);
// The result is wrapped as a fresh managed object with bConst false.
return new vtkCellLinks(ptrToReturnValue, false);
}
public static unsafe vtkCellLinks SafeDownCast(vtkObject o) {
global::vtkObject *arg0;
global::System.IntPtr ptrToReturnValue;
global::vtkCellLinks* ptrResult;
// A null o fails here with NullReferenceException, before any native call is made.
global::System.IntPtr tempo = o.GetNativePointer();
// The conversion has two stages: Module1.wj is applied to the input and checked for zero, and its
// result is then passed to Module1.adh to produce the returned pointer.
arg0 = global::Module1.wj((global::vtkObjectBase*) tempo.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
ptrResult = global::Module1.adh((global::vtkObjectBase*) arg0);
ptrToReturnValue = new global::System.IntPtr(ptrResult);
return new vtkCellLinks(ptrToReturnValue, false);
}
public unsafe void Allocate(int numLinks, int ext) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::Module1.adq(arg0,numLinks,ext);
}
public unsafe ushort GetNcells(int ptId) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
// The native count comes back as a ushort, so callers receive a 16-bit unsigned value.
return global::Module1.adj(arg0,ptId);
}
public unsafe void BuildLinks(vtkDataSet data, vtkCellArray Connectivity) {
global::vtkCellLinks *arg0;
global::vtkCellArray *arg1;
global::vtkDataSet *arg2;
global::System.IntPtr tempm_instance;
// Both arguments are converted and checked before m_instance is read, so a bad data set or cell
// array throws before this object is touched.
global::System.IntPtr tempdata = data.GetNativePointer();
arg2 = global::Module1.vr((global::vtkObjectBase*) tempdata.ToPointer());
if (0 == (nint) arg2) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::System.IntPtr tempConnectivity = Connectivity.GetNativePointer();
arg1 = global::Module1.zv((global::vtkObjectBase*) tempConnectivity.ToPointer());
if (0 == (nint) arg1) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
// The variables are numbered out of parameter order, but the call still passes this object, then
// the data set (arg2), then the cell array (arg1), matching the method's own parameter order.
global::Module1.adr(arg0,arg2,arg1);
}
public unsafe void BuildLinks(vtkDataSet data) {
global::vtkCellLinks *arg0;
global::vtkDataSet *arg1;
global::System.IntPtr tempm_instance;
global::System.IntPtr tempdata = data.GetNativePointer();
arg1 = global::Module1.vr((global::vtkObjectBase*) tempdata.ToPointer());
if (0 == (nint) arg1) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
// This overload passes only the data set; unlike the other overload, no cell array is sent to
// Module1.adr.
global::Module1.adr(arg0,arg1);
}
public unsafe int InsertNextPoint(int numLinks) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
// The int returned by the native call is handed back to the caller unchanged.
return global::Module1.ads(arg0,numLinks);
}
public unsafe void InsertNextCellReference(int ptId, int cellId) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::Module1.adl(arg0,ptId,cellId);
}
public unsafe void DeletePoint(int ptId) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::Module1.adk(arg0,ptId);
}
public unsafe void RemoveCellReference(int cellId, int ptId) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
// Arguments go to the native side as (cellId, ptId), the same order as the parameters;
// InsertNextCellReference uses the opposite order (ptId, cellId), so callers must not swap them.
global::Module1.adm(arg0,cellId,ptId);
}
public unsafe void AddCellReference(int cellId, int ptId) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::Module1.adn(arg0,cellId,ptId);
}
public unsafe void ResizeCellList(int ptId, int size) {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::Module1.ado(arg0,ptId,size);
}
public unsafe void Squeeze() {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::Module1.adt(arg0);
}
public unsafe void Reset() {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
global::Module1.adu(arg0);
}
public unsafe uint GetActualMemorySize() {
global::vtkCellLinks *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
return global::Module1.adv(arg0);
}
public unsafe void DeepCopy(vtkCellLinks src) {
global::vtkCellLinks* arg0, arg1;
global::System.IntPtr tempm_instance;
global::System.IntPtr tempsrc = src.GetNativePointer();
// The source goes through the same Module1.adh check as this object, so src must pass the same
// type test; a null src throws NullReferenceException.
arg1 = global::Module1.adh((global::vtkObjectBase*) tempsrc.ToPointer());
if (0 == (nint) arg1) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
tempm_instance = this.m_instance;
arg0 = global::Module1.adh((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
// The destination (this object) comes first and the source second.
global::Module1.adw(arg0,arg1);
}
public unsafe vtkCellLinks() : base(false) {
// The flag is set only after the native object exists and its pointer is stored. If Module1.adp or
// SetNativePointer throws, the finally block calls base.Dispose(true) and the exception keeps
// propagating.
bool CallingConstructorSucceededFlag = false;
try {
global::System.IntPtr ptrResult = new global::System.IntPtr(global::Module1.adp());
this.SetNativePointer(ptrResult);
CallingConstructorSucceededFlag = true;
}
finally { if (CallingConstructorSucceededFlag == false) { base.Dispose(true); } }
}
/// <summary>
/// Passes the flag straight to the base constructor; no native object is created here.
/// </summary>
public vtkCellLinks([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}

/// <summary>
/// Wraps a native pointer that already exists instead of creating a new one; bConst goes to the
/// base unchanged.
/// </summary>
public vtkCellLinks(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
}
/// <summary>
/// This class holds no resources of its own, so both branches defer to the base with the same
/// disposing value; the empty try with finally still ensures the base call runs.
/// </summary>
protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
if (disposing) {
try {
} finally {
base.Dispose(true);
}
} else {
base.Dispose(false);
}
}
}
}
