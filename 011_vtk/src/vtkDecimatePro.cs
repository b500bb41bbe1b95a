/*
 * Exposes a native decimation filter object to managed code. Each instance method passes
 * m_instance through Module1.aex and throws ApplicationException on null, then calls one Module1
 * entry point. Those are qj for the class name, aey for a new instance and afa for a count. The
 * constructor allocates through aez, and disposal always ends in the base Dispose.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDecimatePro : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    global::vtkDecimatePro* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aex((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  /// <summary>
  /// aey's pointer is wrapped in a new managed object with bConst false; this wrapper is
  /// unaffected.
  /// </summary>
  public unsafe vtkDecimatePro NewInstance() {
    global::vtkDecimatePro* n1;
    global::vtkDecimatePro* n2;
    vtkDecimatePro ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aex((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aey(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDecimatePro(p2, false);
    return ret;
  }
  /// <summary>
  /// A null from py throws ApplicationException; aex's result is then wrapped as returned.
  /// </summary>
  public static unsafe vtkDecimatePro SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDecimatePro* n2;
    vtkDecimatePro ret;
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aex((global::vtkObjectBase*)n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDecimatePro(p2, false);
    return ret;
  }
  public unsafe int GetNumberOfInflectionPoints() {
    global::vtkDecimatePro* n1;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aex((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // afa's return value is converted to int and returned; unlike GetCellId elsewhere, no pointer
    // is dereferenced here.
    int ret = (int)(global::Module1.afa(n1));

    return ret;
  }
  public unsafe vtkDecimatePro() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.aez();
      p1 = new global::System.IntPtr((void*)n1);
      SetNativePointer(p1);
      // Stays false if aez or SetNativePointer throws, so the finally block disposes the base only
      // in that case.
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  public vtkDecimatePro([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  /// <summary>
  /// Wraps an existing native pointer; bConst is passed to the base unchanged.
  /// </summary>
  public vtkDecimatePro(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // Runs base.Dispose(true) through finally on the disposing path, and forwards the flag
    // unchanged on the other path.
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
