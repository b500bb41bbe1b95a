/*
 * Wraps a native mutable directed graph held in m_instance, forwarding each call to a Module1
 * entry point. A method first converts m_instance, and any wrapper argument, to the native type
 * through a Module1 downcast and throws ApplicationException when that yields zero. Only then does
 * it make the native call, passing integer results back unchanged. Pointers returned from the
 * native side are wrapped in new managed objects built with bConst false. The wrapper keeps no
 * state of its own beyond the inherited native pointer, so the graph's contents live on the native
 * side.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkMutableDirectedGraph : vtkDirectedGraph {
  public new string GetClassName()  {
    // The native pointer is resolved again on every call rather than cached, so the method works
    // against whatever pointer m_instance holds at that moment.
    IntPtr ptr0 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkGetClassName(ptr0);
    // PtrToStringAnsi copies the native bytes up to the first zero byte into a managed string,
    // decoding them as ANSI; a zero pointer gives null.
    string str = Marshal.PtrToStringAnsi(ptr1);
    return str;
  }

  public new vtkMutableDirectedGraph NewInstance()  {
    IntPtr ptr0 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableDirectedGraphNewInstance(ptr0);
    return new vtkMutableDirectedGraph( ptr1, false);
  }

  public static vtkMutableDirectedGraph SafeDownCast( vtkObject o)  {
    IntPtr ptr0 = Module1.vtkObjectDowncast(o.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableDirectedGraphDowncast(ptr0);
    return new vtkMutableDirectedGraph( ptr1, false);
  }

  public int AddVertex( vtkVariantArray propertyArr)  {
    // The property array is converted before the graph itself, so an unsuitable argument throws
    // before the instance is checked; both failures raise the same message, which does not say
    // which pointer failed.
    IntPtr ptr0 = Module1.vtkVariantArrayDowncast(propertyArr.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkMutableDirectedGraphAddVertex(ptr1, ptr0);
    return ret;
  }

  /// <summary>
  /// Declared with new, so it hides rather than overrides: a call through a variable typed as a
  /// base class does not reach this method.
  /// </summary>
  public new int AddVertex()  {
    IntPtr ptr0 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkMutableDirectedGraphAddVertex(ptr0);
    return ret;
  }

  public void LazyAddVertex( vtkVariantArray propertyArr)  {
    IntPtr ptr0 = Module1.vtkVariantArrayDowncast(propertyArr.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkMutableDirectedGraphLazyAddVertex(ptr1, ptr0);
  }

  public new void LazyAddVertex()  {
    IntPtr ptr0 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkMutableDirectedGraphLazyAddVertex(ptr0);
  }

  public vtkGraphEdge AddGraphEdge( int u,  int v)  {
    IntPtr ptr0 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableDirectedGraphAddGraphEdge(ptr0, u, v);
    return new vtkGraphEdge( ptr1, false);
  }

  /// <summary>
  /// The int from the native call comes back unchanged; parent is forwarded without any range check
  /// here.
  /// </summary>
  public int AddChild( int parent)  {
    IntPtr ptr0 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkMutableDirectedGraphAddChild(ptr0, parent);
    return ret;
  }

  public int AddChild( int parent,  vtkVariantArray propertyArr)  {
    IntPtr ptr0 = Module1.vtkVariantArrayDowncast(propertyArr.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkMutableDirectedGraphDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkMutableDirectedGraphAddChild(ptr1, parent, ptr0);
    return ret;
  }

  ///Constructors:
  public vtkMutableDirectedGraph() : base(false)  {
    // created is set only after SetNativePointer succeeds, so if the native allocation or the
    // assignment throws, the finally block disposes the partly built object while the exception
    // still propagates.
    bool created = false;
    try {
      IntPtr ret = Module1.vtkMutableDirectedGraphNew();
      SetNativePointer(ret);
      created = true;
   }finally{
      if (!created)
        base.Dispose(true);
    }
  }
  public vtkMutableDirectedGraph(bool donothing) : base(donothing) {
  }
  public vtkMutableDirectedGraph(IntPtr native, bool bConst) : base(native, bConst) {
  }
  ///Destructors:
  private void SwigDestruct() {
  }
  protected override void Dispose(bool disposing)  {
    if (disposing) {
      try {
        base.Dispose(true);
      } finally {
      }
    }
    else {
        base.Dispose(false);
    }
  }
}
}
