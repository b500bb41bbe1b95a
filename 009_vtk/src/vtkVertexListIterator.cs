/*
 * Wraps a native vertex-list iterator in a managed class. Each instance method converts the stored
 * native pointer with the same call and throws ApplicationException if the result is zero.
 * Otherwise it forwards to a native function and marshals the result into a string, int, bool or
 * new wrapper. Construction allocates the native object, and disposal chains to the base.
 */
namespace vtk {

public class vtkVertexListIterator : vtkObject {
  public string GetClassName() {
    unsafe {
      {
        var ptr__ = global::Module1.axq((global::vtkObjectBase*)m_instance.ToPointer());
        // The conversion result is the only thing tested for zero; the returned char pointer is
        // read as an ANSI string.
        if (!(global::System.IntPtr.Zero == new global::System.IntPtr(ptr__))) { var ret__ = global::Module1.vo((global::vtkObjectBase*)ptr__); return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new global::System.IntPtr(ret__)); }
        else { throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
      }
    }
  }

  public vtkVertexListIterator NewInstance() {
    unsafe {
      {
        var ptr__ = global::Module1.axq((global::vtkObjectBase*)m_instance.ToPointer());
        // The new native object is wrapped with bConst false.
        if (!(global::System.IntPtr.Zero == new global::System.IntPtr(ptr__))) { var ret__ = global::Module1.ckm(ptr__); var res__ = new global::vtk.vtkVertexListIterator(new global::System.IntPtr(ret__), false); return res__; }
        else { throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
      }
    }
  }
  /// <summary>
  /// The method dereferences o directly, so o must not be null; a zero conversion throws instead of
  /// returning null.
  /// </summary>
  public static vtkVertexListIterator SafeDownCast(vtkObject o)
  {
    unsafe {
      {
        var ptr__ = global::Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
        if (!(global::System.IntPtr.Zero == new global::System.IntPtr(ptr__))) { var ret__ = global::Module1.axq((global::vtkObjectBase*)ptr__); var res__ = new global::vtk.vtkVertexListIterator(new global::System.IntPtr(ret__), false); return res__; }
        else { throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
      }
    }
  }
  public int Next() {
    unsafe {
      {
        var ptr__ = global::Module1.axq((global::vtkObjectBase*)m_instance.ToPointer());
        if (!(global::System.IntPtr.Zero == new global::System.IntPtr(ptr__))) { return global::Module1.ckn(ptr__); }
        else { throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
      }
    }
  }

  public bool HasNext() {
    unsafe {
      {
        var ptr__ = global::Module1.axq((global::vtkObjectBase*)m_instance.ToPointer());
        if (!(global::System.IntPtr.Zero == new global::System.IntPtr(ptr__))) { return global::Module1.cko(ptr__); }
        else { throw new global::System.ApplicationException("Could not downcast pointer to native class."); }
      }
    }
  }
  /// <summary>
  /// If the native allocation or SetNativePointer throws, success__ stays false and the finally
  /// block disposes the base, so a half-built wrapper is not left behind.
  /// </summary>
  public vtkVertexListIterator() : base(false) {
    var success__ = false;
    try {
      unsafe {
        var tmp = new global::System.IntPtr(global::Module1.ckp());
        SetNativePointer(tmp);
        success__ = true;
      }
    }
  finally {
      if (!success__) base.Dispose(true);
    }
  }

  /// <summary>
  /// No native object is allocated here; the flag goes to the base unchanged.
  /// </summary>
  public vtkVertexListIterator(bool donothing ) : base(donothing ) { }

  /// <summary>
  /// Adopts an existing native pointer instead of allocating one.
  /// </summary>
  public vtkVertexListIterator(global::System.IntPtr native, bool bConst) : base(native, bConst) { }

  private void DeleteObject() { }
  protected override void Dispose(bool disposing) {
    if (disposing) {
      // The finally block runs base.Dispose(true) even if DeleteObject throws.
      try {
        DeleteObject();
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }

}

}
