/*
 * Wraps a native filter object for managed callers; the wrapper keeps only the native pointer in
 * m_instance. Every instance method downcasts that pointer to the native filter type, throws
 * ApplicationException when the cast gives null, and then forwards to a Module1 entry point.
 * SetLocator checks its argument in the same way before forwarding it.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkHyperOctreeSurfaceFilter : vtkPolyDataAlgorithm
    {
    public new unsafe string GetClassName() {
      IntPtr ptr0 = m_instance;
      // The cast is repeated on every call rather than cached, so a pointer that does not refer to
      // this native type is stopped here before any forwarded call.
      global::vtkHyperOctreeSurfaceFilter* native = Module1.vtkHyperOctreeSurfaceFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
      IntPtr retnative = new IntPtr(ret);
      // PtrToStringAnsi copies the native characters into a new managed string, so the result does
      // not depend on the native buffer afterwards.
      return Marshal.PtrToStringAnsi(retnative);
    }
    public new unsafe vtkHyperOctreeSurfaceFilter NewInstance() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperOctreeSurfaceFilter* native = Module1.vtkHyperOctreeSurfaceFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkHyperOctreeSurfaceFilter* ret = Module1.vtkHyperOctreeSurfaceFilter_NewInstance(native);
      IntPtr retnative = new IntPtr(ret);
      // The returned pointer is wrapped with bConst false, the same flag SafeDownCast passes
      // below.
      return new vtkHyperOctreeSurfaceFilter(retnative, false);
    }
    public static new unsafe vtkHyperOctreeSurfaceFilter SafeDownCast(vtkObject o) {
      IntPtr ptr0 = ((vtkObjectBase)o).GetNativePointer();
      global::vtkObject* obj = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (obj == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkHyperOctreeSurfaceFilter* ret = Module1.vtkHyperOctreeSurfaceFilter_SafeDownCast((global::vtkObjectBase*)obj);
      IntPtr retnative = new IntPtr(ret);
      return new vtkHyperOctreeSurfaceFilter(retnative, false);
    }
    public unsafe void SetLocator(vtkPointLocator locator) {
      IntPtr ptr1 = ((vtkObjectBase)locator).GetNativePointer();
      // The locator is checked before this instance, so a locator of the wrong native type throws
      // before anything is forwarded.
      global::vtkPointLocator* nativeLocator = Module1.vtkPointLocator_SafeDownCast((global::vtkObjectBase*)ptr1.ToPointer());
      if (nativeLocator == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr ptr0 = m_instance;
      global::vtkHyperOctreeSurfaceFilter* native = Module1.vtkHyperOctreeSurfaceFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperOctreeSurfaceFilter_SetLocator(native, nativeLocator);
    }
    public unsafe vtkHyperOctreeSurfaceFilter() : base(false)
    {
      bool success = false;
      try {
      // If New or SetNativePointer throws, success stays false and the finally block calls
      // base.Dispose(true) before the exception leaves the constructor.
      IntPtr ptr0 = new IntPtr(Module1.vtkHyperOctreeSurfaceFilter_New());
      SetNativePointer(ptr0);
      success = true;
      } finally {
      if (!success) {
      base.Dispose(true);
      }
      }
    }
    public vtkHyperOctreeSurfaceFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkHyperOctreeSurfaceFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): base(native, bConst)
    {
    }
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Both branches pass the flag through unchanged, so this override acts exactly as
      // base.Dispose(disposing).
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
