/*
 * Exposes a native collection of renderers to managed code. Renderers go in through AddItem and
 * come back through GetFirstRenderer and GetNextItem. Each of these wraps the returned pointer in
 * a fresh vtkRenderer and maps a zero pointer to null, so a loop can stop on null. The traversal
 * position is kept by the native object, not by this wrapper. Render makes one native call on the
 * whole collection, and every method resolves its own pointer through GetNativeInstance first.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkRendererCollection : vtkCollection {
    private static IntPtr CheckDownCast(IntPtr ptr) {
      if (ptr == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return ptr;
    }

    /// <summary>
    /// Repeated on each call; a zero result from the native downcast raises ApplicationException
    /// instead of reaching native code.
    /// </summary>
    private IntPtr GetNativeInstance() {
      return CheckDownCast(vtkRendererCollection.vtkRendererCollection_SafeDownCast_2(m_instance));
    }

    public new string GetClassName() {
      IntPtr ptr0;
      {
        unsafe {
          ptr0 = vtkRendererCollection.vtkRendererCollection_GetClassName_0(GetNativeInstance());
        }
      }

      return Marshal.PtrToStringAnsi(ptr0);
    }

    public new vtkRendererCollection NewInstance() {
      IntPtr ptr0;
      vtkRendererCollection ret1;
      unsafe {
        ptr0 = vtkRendererCollection.vtkRendererCollection_NewInstance_1(GetNativeInstance());
      }

      ret1 = new vtkRendererCollection(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// A null o throws NullReferenceException, an o holding a zero pointer throws
    /// ApplicationException, and an object of another native type comes back as null.
    /// </summary>
    public static new vtkRendererCollection SafeDownCast(vtkObject o) {
      IntPtr ptr0;
      vtkRendererCollection ret1;
      {
        unsafe {
          ptr0 = vtkRendererCollection.vtkRendererCollection_SafeDownCast_2(CheckDownCast(o.GetNativePointer()));
        }
      }

      if (ptr0 == IntPtr.Zero) {
        return null;
      }

      ret1 = new vtkRendererCollection(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// The renderer's pointer is checked before this collection's pointer is resolved, so a
    /// renderer wrapper holding a zero pointer fails with ApplicationException and nothing is
    /// added.
    /// </summary>
    public void AddItem(vtkRenderer a) {
      unsafe {
        IntPtr renderer = CheckDownCast(a.GetNativePointer());
        vtkRendererCollection.vtkRendererCollection_AddItem_3(GetNativeInstance(), renderer);
      }
    }

    public vtkRenderer GetNextItem() {
      IntPtr ptr0;
      vtkRenderer ret1;
      unsafe {
        ptr0 = vtkRendererCollection.vtkRendererCollection_GetNextItem_4(GetNativeInstance());
      }

      // A zero pointer marks the end of the collection and is returned as null.
      if (ptr0 == IntPtr.Zero) {
        return null;
      }

      // Each call creates a new wrapper, so two calls that yield the same native renderer return
      // distinct managed objects.
      ret1 = new vtkRenderer(ptr0, false);
      return ret1;
    }

    public void Render() {
      unsafe {
        vtkRendererCollection.vtkRendererCollection_Render_5(GetNativeInstance());
      }
    }

    public vtkRenderer GetFirstRenderer() {
      IntPtr ptr0;
      vtkRenderer ret1;
      unsafe {
        ptr0 = vtkRendererCollection.vtkRendererCollection_GetFirstRenderer_6(GetNativeInstance());
      }

      // A zero pointer is returned as null, like GetNextItem.
      if (ptr0 == IntPtr.Zero) {
        return null;
      }

      ret1 = new vtkRenderer(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// If native creation or SetNativePointer throws, the base is disposed and the same exception
    /// is rethrown, so no half-built collection escapes.
    /// </summary>
    public vtkRendererCollection() : base(false) {
      try {
        {
          unsafe {
            IntPtr ptr = vtkRendererCollection.vtkRendererCollection_New_7();
            SetNativePointer(ptr);
          }
        }
      }
      catch (Exception) {
        base.Dispose(true);
        throw;
      }
    }

    public vtkRendererCollection(bool donothing) : base(donothing) {
    }

    public vtkRendererCollection(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Both branches forward the same flag to base.Dispose.
    /// </summary>
    protected override void Dispose(bool a) {
      if (a) {
        base.Dispose(true);
        return;
      }

      base.Dispose(false);
    }
  }
}
