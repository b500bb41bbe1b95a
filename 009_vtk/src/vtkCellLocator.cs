/*
 * Wraps a native cell locator in a managed class, using the same pattern as the cell-links
 * wrapper. Each method converts m_instance through Module1.adx, throws ApplicationException when
 * that yields zero, and then forwards to one Module1 call. Apart from the shared class-name,
 * instance-creation and down-cast members, it adds a setter and getter pair for the number of
 * cells per bucket, both acting on the native object.
 */
namespace vtk {
using System;
public class vtkCellLocator : vtkAbstractCellLocator {
public unsafe string GetClassName() {
global::vtkCellLocator *arg0;
global::System.IntPtr ptrToReturnValue;
sbyte *ptrResult;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adx((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
ptrResult = global::Module1.vo((global::vtkObjectBase*) arg0);
ptrToReturnValue = new global::System.IntPtr(ptrResult);
return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptrToReturnValue);
}
public unsafe vtkCellLocator NewInstance() {
global::vtkCellLocator *arg0;
global::System.IntPtr ptrToReturnValue;
global::vtkCellLocator* ptrResult;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adx((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
ptrResult = global::Module1.ady(arg0);
ptrToReturnValue = new global::System.IntPtr(ptrResult);
return new vtkCellLocator(ptrToReturnValue, false);
}
public static unsafe vtkCellLocator SafeDownCast(vtkObject o) {
global::vtkObject *arg0;
global::System.IntPtr ptrToReturnValue;
global::vtkCellLocator* ptrResult;
global::System.IntPtr tempo = o.GetNativePointer();
arg0 = global::Module1.wj((global::vtkObjectBase*) tempo.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
ptrResult = global::Module1.adx((global::vtkObjectBase*) arg0);
ptrToReturnValue = new global::System.IntPtr(ptrResult);
return new vtkCellLocator(ptrToReturnValue, false);
}
public unsafe void SetNumberOfCellsPerBucket(int N) {
global::vtkCellLocator *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adx((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
// N is forwarded unchanged; any range check on it would happen on the native side.
global::Module1.adz(arg0,N);
}
public unsafe int GetNumberOfCellsPerBucket() {
global::vtkCellLocator *arg0;
global::System.IntPtr tempm_instance = this.m_instance;
arg0 = global::Module1.adx((global::vtkObjectBase*) tempm_instance.ToPointer());
if (0 == (nint) arg0) {  throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
return global::Module1.aea(arg0);
}
/// <summary>
/// Creates the native object with Module1.aeb; if that step or storing the pointer throws, the
/// finally block calls base.Dispose(true) before the exception leaves the constructor.
/// </summary>
public unsafe vtkCellLocator() : base(false) {
bool CallingConstructorSucceededFlag = false;
try {
global::System.IntPtr ptrResult = new global::System.IntPtr(global::Module1.aeb());
this.SetNativePointer(ptrResult);
CallingConstructorSucceededFlag = true;
}
finally { if (CallingConstructorSucceededFlag == false) { base.Dispose(true); } }
}
public vtkCellLocator([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
}

public vtkCellLocator(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
}
/// <summary>
/// No resources of its own, so both branches pass the disposing value straight to the base.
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
