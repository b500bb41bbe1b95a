/*
 * Wraps a native mutable undirected graph held in m_instance, offering vertex and edge insertion
 * in immediate and lazy forms. Each method downcasts m_instance and any vtkVariantArray argument
 * through Module1, throws ApplicationException on a zero result, and then forwards the call with
 * its integer arguments untouched. Results come back either as raw ints or as new vtkGraphEdge
 * wrappers around the returned native pointer. No state is held here beyond the inherited pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkMutableUndirectedGraph : vtkUndirectedGraph {
  public new string GetClassName()  {
    IntPtr ptr0 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkGetClassName(ptr0);
    string str = Marshal.PtrToStringAnsi(ptr1);
    return str;
  }

  public new vtkMutableUndirectedGraph NewInstance()  {
    IntPtr ptr0 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableUndirectedGraphNewInstance(ptr0);
    return new vtkMutableUndirectedGraph( ptr1, false);
  }

  /// <summary>
  /// static new hides the SafeDownCast that vtkUndirectedGraph declares with the same signature, so
  /// which one runs depends on the type named at the call site; a null o throws
  /// NullReferenceException from GetNativePointer before any native call.
  /// </summary>
  public static new vtkMutableUndirectedGraph SafeDownCast( vtkObject o)  {
    IntPtr ptr0 = Module1.vtkObjectDowncast(o.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableUndirectedGraphDowncast(ptr0);
    return new vtkMutableUndirectedGraph( ptr1, false);
  }

  public int AddVertex( vtkVariantArray propertyArr)  {
    IntPtr ptr0 = Module1.vtkVariantArrayDowncast(propertyArr.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkMutableUndirectedGraphAddVertex(ptr1, ptr0);
    return ret;
  }

  public new int AddVertex()  {
    IntPtr ptr0 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkMutableUndirectedGraphAddVertex(ptr0);
    return ret;
  }

  /// <summary>
  /// Returns nothing, unlike AddVertex; the property array is checked before the graph pointer, so
  /// an unsuitable argument fails first.
  /// </summary>
  public void LazyAddVertex( vtkVariantArray propertyArr)  {
    IntPtr ptr0 = Module1.vtkVariantArrayDowncast(propertyArr.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkMutableUndirectedGraphLazyAddVertex(ptr1, ptr0);
  }

  public new void LazyAddVertex()  {
    IntPtr ptr0 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkMutableUndirectedGraphLazyAddVertex(ptr0);
  }

  /// <summary>
  /// u and v are passed through as given; this wrapper does no range or self-loop check, leaving
  /// any validation to the native call.
  /// </summary>
  public void LazyAddEdge( int u,  int v,  vtkVariantArray propertyArr)  {
    IntPtr ptr0 = Module1.vtkVariantArrayDowncast(propertyArr.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkMutableUndirectedGraphLazyAddEdge(ptr1, u, v, ptr0);
  }

  /// <summary>
  /// Marked new, so it hides rather than overrides, and a call through a base-typed variable will
  /// not reach it; the overload with properties carries no such modifier.
  /// </summary>
  public new void LazyAddEdge( int u,  int v)  {
    IntPtr ptr0 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkMutableUndirectedGraphLazyAddEdge(ptr0, u, v);
  }

  public vtkGraphEdge AddGraphEdge( int u,  int v)  {
    IntPtr ptr0 = Module1.vtkMutableUndirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    // The returned native pointer is wrapped in a fresh vtkGraphEdge with bConst false, so each
    // call creates a new managed wrapper object.
    IntPtr ptr1 = Module1.vtkMutableUndirectedGraphAddGraphEdge(ptr0, u, v);
    return new vtkGraphEdge( ptr1, false);
  }

  ///Constructors:
  public vtkMutableUndirectedGraph() : base(false)  {
    // If vtkMutableUndirectedGraphNew or SetNativePointer throws, created stays false and the
    // finally block disposes the base object before the exception leaves the constructor.
    bool created = false;
    try {
      IntPtr ret = Module1.vtkMutableUndirectedGraphNew();
      SetNativePointer(ret);
      created = true;
   }finally{
      if (!created)
        base.Dispose(true);
    }
  }
  public vtkMutableUndirectedGraph(bool donothing) : base(donothing) {
  }
  public vtkMutableUndirectedGraph(IntPtr native, bool bConst) : base(native, bConst) {
  }
  ///Destructors:
  private void SwigDestruct() {
  }
  protected override void Dispose(bool disposing)  {
    if (disposing) {
      try {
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
