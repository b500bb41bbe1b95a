/*
 * Exposes a native filter object through managed wrappers. Module1.aer is applied to m_instance,
 * or to a cast object's pointer, before every further native call, and a null from it in the
 * instance methods throws ApplicationException. New native objects come from aes (NewInstance) and
 * aet (constructor) and are wrapped with false as bConst or stored via SetNativePointer.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDataSetTriangleFilter : vtkUnstructuredGridAlgorithm {
  public unsafe string GetClassName() {
    global::vtkDataSetTriangleFilter* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aer((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  /// <summary>
  /// The result is a new managed wrapper around the pointer from aes, independent of this wrapper's
  /// own lifetime handling.
  /// </summary>
  public unsafe vtkDataSetTriangleFilter NewInstance() {
    global::vtkDataSetTriangleFilter* n1;
    global::vtkDataSetTriangleFilter* n2;
    vtkDataSetTriangleFilter ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aer((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aes(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetTriangleFilter(p2, false);
    return ret;
  }
  /// <summary>
  /// py's result is checked before aer is called on it, so an exception here comes from the first
  /// step, not the second.
  /// </summary>
  public static unsafe vtkDataSetTriangleFilter SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDataSetTriangleFilter* n2;
    vtkDataSetTriangleFilter ret;
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aer((global::vtkObjectBase*)n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetTriangleFilter(p2, false);
    return ret;
  }
  /// <summary>
  /// If an exception occurs between aet and SetNativePointer, the flag is still false and the
  /// finally block disposes the base before the exception propagates.
  /// </summary>
  public unsafe vtkDataSetTriangleFilter() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.aet();
      p1 = new global::System.IntPtr((void*)n1);
      SetNativePointer(p1);
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  public vtkDataSetTriangleFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  /// <summary>
  /// Adopts a pointer created elsewhere; NewInstance and SafeDownCast use this constructor with
  /// bConst false.
  /// </summary>
  public vtkDataSetTriangleFilter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // The finally block guarantees base.Dispose(true) on the disposing path even though the try
    // body is empty.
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
