/*
 * Base managed wrapper for a native object, which the data-set criterion class extends. Each
 * instance method checks m_instance through Module1.agr, throws ApplicationException on null, and
 * then calls its own entry point. Those are qj for the name, ags for a new instance, agw for a
 * field lookup and agt for a count. The constructor allocates through agv. Dispose calls
 * ReleaseManagedResources before the base dispose.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkEdgeSubdivisionCriterion : vtkObject {
  /// <summary>
  /// The name is copied from qj's zero-terminated result into a managed string; a zero pointer
  /// would yield null.
  /// </summary>
  public unsafe string GetClassName() {
    global::vtkEdgeSubdivisionCriterion* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.agr((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  public unsafe vtkEdgeSubdivisionCriterion NewInstance() {
    global::vtkEdgeSubdivisionCriterion* n1;
    global::vtkEdgeSubdivisionCriterion* n2;
    vtkEdgeSubdivisionCriterion ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.agr((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.ags(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkEdgeSubdivisionCriterion(p2, false);
    return ret;
  }
  /// <summary>
  /// fieldId is passed to agw unchanged, and the result is converted to int.
  /// </summary>
  public unsafe int GetOutputField(int fieldId) {
    global::vtkEdgeSubdivisionCriterion* n1;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.agr((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    int ret = (int)(global::Module1.agw(n1, fieldId));

    return ret;
  }
  /// <summary>
  /// agt's result is returned as int, with no caching, so each call queries the native object
  /// again.
  /// </summary>
  public unsafe int GetNumberOfFields() {
    global::vtkEdgeSubdivisionCriterion* n1;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.agr((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    int ret = (int)(global::Module1.agt(n1));

    return ret;
  }
  public unsafe vtkEdgeSubdivisionCriterion() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.agv();
      p1 = new global::System.IntPtr((void*)n1);
      // If agv or SetNativePointer throws, fail stays false and the finally block disposes the
      // base before the exception propagates.
      SetNativePointer(p1);
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  public vtkEdgeSubdivisionCriterion([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  public vtkEdgeSubdivisionCriterion(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if (disposing) {
      try {
        // Runs inside try, so base.Dispose(true) in the finally block still runs even if this call
        // throws.
        ReleaseManagedResources();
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
