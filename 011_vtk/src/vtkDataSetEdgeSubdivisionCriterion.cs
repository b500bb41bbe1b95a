/*
 * Exposes a native object to managed code through methods that share one pattern. Each instance
 * method reads m_instance, passes it to Module1.aec, and throws ApplicationException if the result
 * is null. It then calls one further Module1 entry point on that pointer and turns the result into
 * a managed string, number or wrapper. Returned native objects are wrapped with the (IntPtr, bool)
 * constructor, always with false as the second argument. The parameterless constructor gets its
 * native object from Module1.aeh and stores it through SetNativePointer.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDataSetEdgeSubdivisionCriterion : vtkEdgeSubdivisionCriterion {
  /// <summary>
  /// Builds the name from qj's result with Marshal.PtrToStringAnsi, which copies bytes up to the
  /// first zero byte into a new managed string and gives null for a zero pointer.
  /// </summary>
  public unsafe string GetClassName() {
    global::vtkDataSetEdgeSubdivisionCriterion* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aec((global::vtkObjectBase*)p1.ToPointer());
    // Each instance method in this class repeats this check, so a null from aec stops with an
    // exception before anything is passed on to native code.
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  /// <summary>
  /// Gets a second native object from aed and gives it a fresh wrapper, so the caller receives a
  /// separate managed object rather than this one.
  /// </summary>
  public unsafe vtkDataSetEdgeSubdivisionCriterion NewInstance() {
    global::vtkDataSetEdgeSubdivisionCriterion* n1;
    global::vtkDataSetEdgeSubdivisionCriterion* n2;
    vtkDataSetEdgeSubdivisionCriterion ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aec((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aed(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetEdgeSubdivisionCriterion(p2, false);
    return ret;
  }
  /// <summary>
  /// The two nulls are handled differently: a null from py throws, but a null from aec returns
  /// null, so callers must handle both an exception and a null result.
  /// </summary>
  public static unsafe vtkDataSetEdgeSubdivisionCriterion SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDataSetEdgeSubdivisionCriterion* n2;
    vtkDataSetEdgeSubdivisionCriterion ret;
    // o must not be null, because calling GetNativePointer on a null reference throws
    // NullReferenceException.
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.aec((global::vtkObjectBase*)n1);
    if (n2 == null) return null;
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDataSetEdgeSubdivisionCriterion(p2, false);
    return ret;
  }
  public unsafe vtkDataSet GetMesh() {
    global::vtkDataSetEdgeSubdivisionCriterion* n1;
    global::vtkDataSetEdgeSubdivisionCriterion* n2;
    global::vtkDataSet* n3;
    vtkDataSet ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aec((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = (global::vtkDataSetEdgeSubdivisionCriterion*)n1;
    // The cast above is to the same pointer type, so aef receives exactly the pointer that passed
    // the check, and its result is wrapped as returned.
    n3 = global::Module1.aef(n2);
    p2 = new global::System.IntPtr((void*)n3);
    ret = new vtkDataSet(p2, false);
    return ret;
  }
  public unsafe int GetCellId() {
    global::vtkDataSetEdgeSubdivisionCriterion* n1;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aec((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // aee returns a pointer; the value it points to is read here and converted to int.
    int ret = (int)(*global::Module1.aee(n1));

    return ret;
  }
  public unsafe vtkCell GetCell() {
    global::vtkDataSetEdgeSubdivisionCriterion* n1;
    global::vtkDataSetEdgeSubdivisionCriterion* n2;
    global::vtkCell* n3;
    vtkCell ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aec((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = (global::vtkDataSetEdgeSubdivisionCriterion*)n1;
    n3 = global::Module1.aeg(n2);
    p2 = new global::System.IntPtr((void*)n3);
    ret = new vtkCell(p2, false);
    return ret;
  }
  public unsafe double GetFieldError2(int s) {
    global::vtkDataSetEdgeSubdivisionCriterion* n1;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.aec((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // s is passed to aek unchanged, with no range check on the managed side.
    double ret = (double)(global::Module1.aek(n1, s));

    return ret;
  }
  public unsafe vtkDataSetEdgeSubdivisionCriterion() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.aeh();
      p1 = new global::System.IntPtr((void*)n1);
      SetNativePointer(p1);
      // The flag is set only after SetNativePointer returns. The finally block therefore disposes
      // the base only when an exception left the try early, and that exception still reaches the
      // caller.
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  public vtkDataSetEdgeSubdivisionCriterion([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  /// <summary>
  /// Wraps an existing native pointer instead of creating one; bConst is forwarded to the base
  /// unchanged.
  /// </summary>
  public vtkDataSetEdgeSubdivisionCriterion(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // When disposing is true, the finally block makes sure base.Dispose(true) runs; when it is
    // false, the flag is forwarded unchanged.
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
