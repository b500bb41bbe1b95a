/*
 * Wraps a native filter object for managed use, offering only class-name lookup, instance
 * creation, downcasting, construction and disposal. Each method downcasts the pointer in
 * m_instance, throws ApplicationException when the cast gives null, and forwards to Module1.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkIdFilter : vtkDataSetAlgorithm
    {
    public new unsafe string GetClassName() {
      IntPtr ptr0 = m_instance;
      // The cast is redone on each call, so a pointer of the wrong native type throws here instead
      // of being passed on.
      global::vtkIdFilter* native = Module1.vtkIdFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
      IntPtr retnative = new IntPtr(ret);
      return Marshal.PtrToStringAnsi(retnative);
    }
    public new unsafe vtkIdFilter NewInstance() {
      IntPtr ptr0 = m_instance;
      global::vtkIdFilter* native = Module1.vtkIdFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkIdFilter* ret = Module1.vtkIdFilter_NewInstance(native);
      IntPtr retnative = new IntPtr(ret);
      return new vtkIdFilter(retnative, false);
    }
    public static new unsafe vtkIdFilter SafeDownCast(vtkObject o) {
      IntPtr ptr0 = ((vtkObjectBase)o).GetNativePointer();
      global::vtkObject* obj = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (obj == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Only the first cast is null-checked; this result is wrapped as it comes back, with bConst
      // false.
      global::vtkIdFilter* ret = Module1.vtkIdFilter_SafeDownCast((global::vtkObjectBase*)obj);
      IntPtr retnative = new IntPtr(ret);
      return new vtkIdFilter(retnative, false);
    }
    public unsafe vtkIdFilter() : base(false)
    {
      bool success = false;
      try {
      // If creation or SetNativePointer throws, success stays false and the finally block runs
      // base.Dispose(true) before the exception propagates.
      IntPtr ptr0 = new IntPtr(Module1.vtkIdFilter_New());
      SetNativePointer(ptr0);
      success = true;
      } finally {
      if (!success) {
      base.Dispose(true);
      }
      }
    }
    public vtkIdFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkIdFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): base(native, bConst)
    {
    }
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The same flag goes to the base in both branches, so this acts as base.Dispose(disposing).
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
