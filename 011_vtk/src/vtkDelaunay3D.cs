/*
 * Wraps a native tetrahedralization filter and lets managed code set its locator or create a
 * default one, end point insertion, and create, cast and dispose instances. Each instance method
 * checks m_instance through Module1.afj and throws ApplicationException on null before calling its
 * own entry point: afo, afp, afr, afk or qj. SetLocator also checks the locator argument, before
 * this instance. The constructor allocates through afn.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
public class vtkDelaunay3D : vtkUnstructuredGridAlgorithm {
  public unsafe string GetClassName() {
    global::vtkDelaunay3D* n1;
    string ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.afj((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr cso;
    sbyte* s4 = global::Module1.qj((global::vtkObjectBase*)n1);
    cso = new global::System.IntPtr((void*)s4);
    ret = Marshal.PtrToStringAnsi(cso);
    return ret;
  }
  public unsafe vtkDelaunay3D NewInstance() {
    global::vtkDelaunay3D* n1;
    global::vtkDelaunay3D* n2;
    vtkDelaunay3D ret;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.afj((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.afk(n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDelaunay3D(p2, false);
    return ret;
  }
  public static unsafe vtkDelaunay3D SafeDownCast(vtkObject o) {
    global::vtkObject* n1;
    global::vtkDelaunay3D* n2;
    vtkDelaunay3D ret;
    global::System.IntPtr p1 = o.GetNativePointer();
    n1 = global::Module1.py((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::System.IntPtr p2;
    n2 = global::Module1.afj((global::vtkObjectBase*)n1);
    p2 = new global::System.IntPtr((void*)n2);
    ret = new vtkDelaunay3D(p2, false);
    return ret;
  }
  /// <summary>
  /// The locator is resolved through ua before this instance is checked, so an invalid locator
  /// throws without afo being called.
  /// </summary>
  public unsafe void SetLocator(vtkPointLocator locator) {
    global::vtkDelaunay3D* n1;
    global::vtkPointLocator* n2;
    // A null locator throws NullReferenceException at GetNativePointer.
    global::System.IntPtr p1 = locator.GetNativePointer();
    n2 = (global::vtkPointLocator*)global::Module1.ua((global::vtkObjectBase*)p1.ToPointer());
    if (n2 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    p1 = m_instance;
    n1 = (global::vtkDelaunay3D*)global::Module1.afj((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.afo(n1, n2);
  }
  /// <summary>
  /// Takes no input beyond this instance's checked pointer and hands it to afp; nothing is
  /// returned.
  /// </summary>
  public unsafe void CreateDefaultLocator() {
    global::vtkDelaunay3D* n1;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.afj((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.afp(n1);
  }
  /// <summary>
  /// Passes the checked pointer to afr and returns nothing; any effect happens only on the native
  /// side.
  /// </summary>
  public unsafe void EndPointInsertion() {
    global::vtkDelaunay3D* n1;
    global::System.IntPtr p1 = m_instance;
    n1 = global::Module1.afj((global::vtkObjectBase*)p1.ToPointer());
    if (n1 == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.afr(n1);
  }
  public unsafe vtkDelaunay3D() : base(false) {
    bool fail = false;
    try {
      global::vtkObjectBase* n1;
      global::System.IntPtr p1;
      n1 = (global::vtkObjectBase*)global::Module1.afn();
      p1 = new global::System.IntPtr((void*)n1);
      // Reached only if afn and SetNativePointer both return; otherwise the flag stays false and
      // the finally block disposes the base.
      SetNativePointer(p1);
      fail = true;
    } finally {
      if (!fail) {
        base.Dispose(true);
      }
    }
  }
  public vtkDelaunay3D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
  public vtkDelaunay3D(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  private void ReleaseManagedResources() {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // On the disposing path, the finally block makes sure the base is disposed with true; the
    // finalizer path forwards false.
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
