/*
 * Wraps a native filter object for managed callers using one fixed pattern. m_instance is checked
 * through Module1.aeu, and a null result raises ApplicationException. The checked pointer then
 * goes to the member's own entry point: qj for the name, aev for a new instance. The constructor
 * obtains the native object from aew and stores it with SetNativePointer.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDecimatePolylineFilter : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    global::vtkDecimatePolylineFilter* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    // aeu is applied on each call rather than once at construction, so each method checks the
    // current m_instance.
    n1 = global::Module1.aeu((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  /// <summary>
  /// Returns a new wrapper around aev's result, built with the (IntPtr, bool) constructor and
  /// false.
  /// </summary>
  public unsafe vtkDecimatePolylineFilter NewInstance() {
    global::vtkDecimatePolylineFilter* n1;
    global::vtkDecimatePolylineFilter* n2;
    vtkDecimatePolylineFilter ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aeu((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aev(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDecimatePolylineFilter(p2, false);
    return ret;
  }
  /// <summary>
  /// Two native steps: py's result must be non-null or an exception is thrown, and its pointer is
  /// then passed to aeu, whose result is wrapped.
  /// </summary>
  public static unsafe vtkDecimatePolylineFilter SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDecimatePolylineFilter* n2;
    vtkDecimatePolylineFilter ret;
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aeu((global::vtkObjectBase*)n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDecimatePolylineFilter(p2, false);
    return ret;
  }
  public unsafe vtkDecimatePolylineFilter() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.aew();
      p1 = new global::System.IntPtr((void*)n1);
      SetNativePointer(p1);
      // Set after SetNativePointer succeeds; if anything before it throws, the flag stays false
      // and the base is disposed in the finally block.
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  /// <summary>
  /// Forwards donothing to the base constructor with no work of its own.
  /// </summary>
  public vtkDecimatePolylineFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  public vtkDecimatePolylineFilter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // A true flag reaches the base as true through finally; a false flag is passed on as given.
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
