/*
 * Gives managed code access to a native filter object: its class name, a new instance, a static
 * cast from vtkObject, construction and disposal. Each instance method first passes m_instance
 * through Module1.ael and throws ApplicationException on a null result. Returned pointers are
 * wrapped with the (IntPtr, bool) constructor and false.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDataSetSurfaceFilter : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    global::vtkDataSetSurfaceFilter* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.ael((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    // PtrToStringAnsi copies the bytes into a managed string, so the result does not depend on the
    // native buffer staying alive.
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  public unsafe vtkDataSetSurfaceFilter NewInstance() {
    global::vtkDataSetSurfaceFilter* n1;
    global::vtkDataSetSurfaceFilter* n2;
    vtkDataSetSurfaceFilter ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.ael((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aem(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetSurfaceFilter(p2, false);
    return ret;
  }
  /// <summary>
  /// Reads o's native pointer, checks py's result for null, then hands the pointer to ael and wraps
  /// whatever ael returns. A null o fails at GetNativePointer.
  /// </summary>
  public static unsafe vtkDataSetSurfaceFilter SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDataSetSurfaceFilter* n2;
    vtkDataSetSurfaceFilter ret;
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.ael((global::vtkObjectBase*)n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetSurfaceFilter(p2, false);
    return ret;
  }
  /// <summary>
  /// The native object comes from aen; the flag below stays false if SetNativePointer throws, which
  /// triggers disposal of the partly built base.
  /// </summary>
  public unsafe vtkDataSetSurfaceFilter() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.aen();
      p1 = new global::System.IntPtr((void*)n1);
      SetNativePointer(p1);
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  public vtkDataSetSurfaceFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  public vtkDataSetSurfaceFilter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // The empty try still routes through finally, so base.Dispose(true) runs on the disposing
    // path; the finalizer path passes false straight on.
    if (disposing) {
      try {
      } finally {
        base.Dispose(true);
      }
    }
    else {
      base.Dispose(disposing);
    }
  }
  
}
}
