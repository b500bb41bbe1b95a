/*
 * Wraps a native undirected graph, adding typed class-name lookup, instance creation and
 * downcasting on top of vtkGraph; vtkMutableUndirectedGraph extends it.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkUndirectedGraph : vtkGraph {
  public new string GetClassName()  {
    IntPtr ptr0 = Module1.vtkUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkGetClassName(ptr0);
    string str = Marshal.PtrToStringAnsi(ptr1);
    return str;
  }

  public new vtkUndirectedGraph NewInstance()  {
    IntPtr ptr0 = Module1.vtkUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // The pointer from the native call is wrapped in a fresh vtkUndirectedGraph built with bConst
    // false, so each call yields a new managed object.
    IntPtr ptr1 = Module1.vtkUndirectedGraphNewInstance(ptr0);
    return new vtkUndirectedGraph( ptr1, false);
  }

  public static vtkUndirectedGraph SafeDownCast( vtkObject o)  {
    IntPtr ptr0 = Module1.vtkObjectDowncast(o.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkUndirectedGraphDowncast(ptr0);
    return new vtkUndirectedGraph( ptr1, false);
  }

  ///Constructors:
  public vtkUndirectedGraph() : base(false)  {
    bool created = false;
    try {
      // created flips to true only after SetNativePointer, so a failing native allocation leaves
      // it false and the finally block disposes the base.
      IntPtr ret = Module1.vtkUndirectedGraphNew();
      SetNativePointer(ret);
      created = true;
   }finally{
      if (!created)
        base.Dispose(true);
    }
  }
  public vtkUndirectedGraph(bool donothing) : base(donothing) {
  }
  public vtkUndirectedGraph(IntPtr native, bool bConst) : base(native, bConst) {
  }
  ///Destructors:
  private void SwigDestruct() {
  }
  /// <summary>
  /// base.Dispose(true) sits in finally, so it runs even if SwigDestruct throws.
  /// </summary>
  protected override void Dispose(bool disposing)  {
    if (disposing) {
      try {
        SwigDestruct();
      } finally {
        base.Dispose(true);
      }
    }
    else {
        base.Dispose(false);
    }
  }
}
}
