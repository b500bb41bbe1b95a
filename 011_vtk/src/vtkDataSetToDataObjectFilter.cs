/*
 * Wraps a native filter object with the same call pattern as its sibling classes. Module1.aeo
 * checks m_instance in every instance method, and a null result from it throws
 * ApplicationException. NewInstance and SafeDownCast return new wrappers around native pointers.
 * The parameterless constructor allocates through Module1.aeq and disposes the base if storing the
 * pointer fails.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDataSetToDataObjectFilter : vtkDataObjectAlgorithm {
  public unsafe string GetClassName() {
    global::vtkDataSetToDataObjectFilter* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aeo((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  /// <summary>
  /// The wrapper returned here is built with false as bConst, like every wrapper this class creates
  /// around a returned pointer.
  /// </summary>
  public unsafe vtkDataSetToDataObjectFilter NewInstance() {
    global::vtkDataSetToDataObjectFilter* n1;
    global::vtkDataSetToDataObjectFilter* n2;
    vtkDataSetToDataObjectFilter ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aeo((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aep(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetToDataObjectFilter(p2, false);
    return ret;
  }
  /// <summary>
  /// Only a null from py causes an exception here; the pointer from aeo is wrapped directly,
  /// without being compared to null.
  /// </summary>
  public static unsafe vtkDataSetToDataObjectFilter SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDataSetToDataObjectFilter* n2;
    vtkDataSetToDataObjectFilter ret;
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aeo((global::vtkObjectBase*)n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetToDataObjectFilter(p2, false);
    return ret;
  }
  public unsafe vtkDataSetToDataObjectFilter() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.aeq();
      p1 = new global::System.IntPtr((void*)n1);
      SetNativePointer(p1);
      // Reaching this line means SetNativePointer did not throw; leaving the flag false makes the
      // finally block call base.Dispose(true).
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  /// <summary>
  /// donothing goes to the base unchanged; this class adds no work of its own for it.
  /// </summary>
  public vtkDataSetToDataObjectFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  public vtkDataSetToDataObjectFilter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  /// <summary>
  /// Both branches end in the base Dispose, with true on the disposing path and the given flag
  /// otherwise.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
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
