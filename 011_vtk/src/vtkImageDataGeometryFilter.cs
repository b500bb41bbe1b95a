/*
 * Gives managed code a native filter that turns image data into polygonal output, reached through
 * the pointer in m_instance. Every method downcasts that pointer to the native type, throws
 * ApplicationException when the cast gives null, and forwards to Module1. SetExtent is the only
 * setting, passing six bounds straight through.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkImageDataGeometryFilter : vtkPolyDataAlgorithm
    {
    public new unsafe string GetClassName() {
      IntPtr ptr0 = m_instance;
      // Repeating the downcast on each call stops a pointer of the wrong type before it reaches
      // native code.
      global::vtkImageDataGeometryFilter* native = Module1.vtkImageDataGeometryFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
      IntPtr retnative = new IntPtr(ret);
      return Marshal.PtrToStringAnsi(retnative);
    }
    public new unsafe vtkImageDataGeometryFilter NewInstance() {
      IntPtr ptr0 = m_instance;
      global::vtkImageDataGeometryFilter* native = Module1.vtkImageDataGeometryFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkImageDataGeometryFilter* ret = Module1.vtkImageDataGeometryFilter_NewInstance(native);
      IntPtr retnative = new IntPtr(ret);
      // The native result is wrapped in a new managed object with bConst false.
      return new vtkImageDataGeometryFilter(retnative, false);
    }
    public static new unsafe vtkImageDataGeometryFilter SafeDownCast(vtkObject o) {
      IntPtr ptr0 = ((vtkObjectBase)o).GetNativePointer();
      global::vtkObject* obj = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (obj == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkImageDataGeometryFilter* ret = Module1.vtkImageDataGeometryFilter_SafeDownCast((global::vtkObjectBase*)obj);
      IntPtr retnative = new IntPtr(ret);
      return new vtkImageDataGeometryFilter(retnative, false);
    }
    /// <summary>
    /// Bounds come as min/max pairs for i, j and k, in that order; nothing is checked on the
    /// managed side, so SetExtent(0, 9, 0, 9, 0, 0) and a reversed pair such as iMin 5, iMax 2 are
    /// both forwarded as given.
    /// </summary>
    public unsafe void SetExtent(Int32 iMin, Int32 iMax, Int32 jMin, Int32 jMax, Int32 kMin, Int32 kMax) {
      IntPtr ptr0 = m_instance;
      global::vtkImageDataGeometryFilter* native = Module1.vtkImageDataGeometryFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The six values are forwarded in the same order they were received.
      Module1.vtkImageDataGeometryFilter_SetExtent(native, iMin, iMax, jMin, jMax, kMin, kMax);
    }
    public unsafe vtkImageDataGeometryFilter() : base(false)
    {
      bool success = false;
      try {
      // A throw from New or SetNativePointer leaves success false, and the finally block then
      // calls base.Dispose(true) before the exception propagates.
      IntPtr ptr0 = new IntPtr(Module1.vtkImageDataGeometryFilter_New());
      SetNativePointer(ptr0);
      success = true;
      } finally {
      if (!success) {
      base.Dispose(true);
      }
      }
    }
    public vtkImageDataGeometryFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkImageDataGeometryFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): base(native, bConst)
    {
    }
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Both branches pass the flag through unchanged, so this override acts as
      // base.Dispose(disposing).
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
