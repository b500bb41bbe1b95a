/*
 * Gives managed code access to a native image-producing filter through the pointer held in
 * m_instance. Each method casts that pointer to the native filter type, throws
 * ApplicationException if the cast gives null, and forwards to Module1. Apart from construction
 * and disposal, the wrapper exposes only class-name lookup, instance creation and downcasting.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkHyperOctreeToUniformGridFilter : vtkImageAlgorithm
    {
    public new unsafe string GetClassName() {
      IntPtr ptr0 = m_instance;
      // This cast is redone on each call, so a stale or wrongly typed pointer fails here with an
      // exception instead of reaching the native call.
      global::vtkHyperOctreeToUniformGridFilter* native = Module1.vtkHyperOctreeToUniformGridFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
      IntPtr retnative = new IntPtr(ret);
      // The native name is copied into a managed string, so the caller holds no reference into
      // native memory.
      return Marshal.PtrToStringAnsi(retnative);
    }
    public new unsafe vtkHyperOctreeToUniformGridFilter NewInstance() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperOctreeToUniformGridFilter* native = Module1.vtkHyperOctreeToUniformGridFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkHyperOctreeToUniformGridFilter* ret = Module1.vtkHyperOctreeToUniformGridFilter_NewInstance(native);
      IntPtr retnative = new IntPtr(ret);
      // The new native object comes back as a fresh wrapper built through the (IntPtr, bool)
      // constructor with bConst false.
      return new vtkHyperOctreeToUniformGridFilter(retnative, false);
    }
    public static new unsafe vtkHyperOctreeToUniformGridFilter SafeDownCast(vtkObject o) {
      IntPtr ptr0 = ((vtkObjectBase)o).GetNativePointer();
      global::vtkObject* obj = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (obj == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkHyperOctreeToUniformGridFilter* ret = Module1.vtkHyperOctreeToUniformGridFilter_SafeDownCast((global::vtkObjectBase*)obj);
      IntPtr retnative = new IntPtr(ret);
      return new vtkHyperOctreeToUniformGridFilter(retnative, false);
    }
    public unsafe vtkHyperOctreeToUniformGridFilter() : base(false)
    {
      bool success = false;
      try {
      // The success flag stays false if creation or SetNativePointer throws, and in that case the
      // finally block disposes the base before the exception propagates.
      IntPtr ptr0 = new IntPtr(Module1.vtkHyperOctreeToUniformGridFilter_New());
      SetNativePointer(ptr0);
      success = true;
      } finally {
      if (!success) {
      base.Dispose(true);
      }
      }
    }
    public vtkHyperOctreeToUniformGridFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    public vtkHyperOctreeToUniformGridFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): base(native, bConst)
    {
    }
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The flag is handed to the base unchanged in both branches.
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
