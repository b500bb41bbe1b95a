/*
 * Wraps a native triangulation filter whose second input can be set as an object or as an
 * algorithm output, and read back. Every instance method checks m_instance through Module1.afc and
 * throws ApplicationException on null. The setters check their argument through a separate Module1
 * call before checking this instance, then pass both pointers to afg or afh. The getter wraps
 * afi's result. NewInstance, SafeDownCast and the constructor follow the same shape as the sibling
 * classes, with afd and aff as their entry points.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDelaunay2D : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    global::vtkDelaunay2D* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.afc((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  public unsafe vtkDelaunay2D NewInstance() {
    global::vtkDelaunay2D* n1;
    global::vtkDelaunay2D* n2;
    vtkDelaunay2D ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.afc((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.afd(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDelaunay2D(p2, false);
    return ret;
  }
  public static unsafe vtkDelaunay2D SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDelaunay2D* n2;
    vtkDelaunay2D ret;
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.afc((global::vtkObjectBase*)n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDelaunay2D(p2, false);
    return ret;
  }
  /// <summary>
  /// arg0 is resolved first, so a null or failing argument throws before this instance's pointer is
  /// checked, and nothing is passed to afg in that case.
  /// </summary>
  public unsafe void SetSource(vtkPolyData arg0) {
    global::vtkDelaunay2D* n1;
    global::vtkPolyData* n2;
    // A null arg0 throws NullReferenceException here, before any native call.
    global::System.IntPtr p1 = arg0.GetNativePointer();
    n2 = (global::vtkPolyData*)global::Module1.qp((global::vtkObjectBase*)p1.ToPointer());
    if (n2 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // p1 is reused for this instance's pointer once the argument pointer has been turned into n2.
    p1 = m_instance;
    n1 = (global::vtkDelaunay2D*)global::Module1.afc((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.afg(n1, n2);
  }
  /// <summary>
  /// Same order as SetSource: algOutput is checked through zi first, then this instance through
  /// afc, and only then do both pointers go to afh.
  /// </summary>
  public unsafe void SetSourceConnection(vtkAlgorithmOutput algOutput) {
    global::vtkDelaunay2D* n1;
    global::vtkAlgorithmOutput* n2;
    global::System.IntPtr p1 = algOutput.GetNativePointer();
    n2 = (global::vtkAlgorithmOutput*)global::Module1.zi((global::vtkObjectBase*)p1.ToPointer());
    if (n2 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    p1 = m_instance;
    n1 = (global::vtkDelaunay2D*)global::Module1.afc((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.afh(n1, n2);
  }
  /// <summary>
  /// Wraps afi's result with bConst false; the returned vtkPolyData is a new managed object each
  /// call, not one cached by this wrapper.
  /// </summary>
  public unsafe vtkPolyData GetSource() {
    global::vtkDelaunay2D* n1;
    global::vtkDelaunay2D* n2;
    global::vtkPolyData* n3;
    vtkPolyData ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.afc((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = (global::vtkDelaunay2D*)n1;
    n3 = global::Module1.afi(n2);
    p2 = new global::System.IntPtr((void*)n3);
    ret = new vtkPolyData(p2, false);
    return ret;
  }
  /// <summary>
  /// Allocates through aff; if SetNativePointer throws, the flag stays false and the base is
  /// disposed before the exception leaves.
  /// </summary>
  public unsafe vtkDelaunay2D() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.aff();
      p1 = new global::System.IntPtr((void*)n1);
      SetNativePointer(p1);
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  public vtkDelaunay2D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  public vtkDelaunay2D(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // The disposing path always ends in base.Dispose(true) through finally; otherwise the flag is
    // forwarded.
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
