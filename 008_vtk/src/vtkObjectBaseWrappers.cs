using System;
using System.Collections.Generic;

namespace vtk
{
  /// <summary>
  /// The link from a native object back to its managed wrapper, and the ownership flag that the
  /// Rendering and Widgets wrappers read before they hand an object to native code.
  /// </summary>
  public partial class vtkObjectBase
  {
    private static readonly Dictionary<IntPtr, WeakReference> wrappers = new Dictionary<IntPtr, WeakReference>();

    /// <summary>
    /// True when this wrapper releases its native object: it made the object, or took a native
    /// reference on it. A wrapper over a pointer that it only borrows leaves it false.
    /// </summary>
    public bool m_finalizeDisposableObject = true;

    /// <summary>
    /// Records this wrapper as the managed side of its native object; a later wrapper of the same
    /// object takes its place. A zero pointer is not recorded.
    /// </summary>
    private void RegisterWrapper()
    {
      if (IntPtr.Zero == m_instance)
      {
        return;
      }
      lock (wrappers)
      {
        wrappers[m_instance] = new WeakReference(this);
      }
    }

    /// <summary>
    /// The live wrapper registered for the native object, or null when there is none.
    /// </summary>
    public static vtkObjectBase GetCSharpObject(IntPtr ptr)
    {
      lock (wrappers)
      {
        return wrappers.TryGetValue(ptr, out WeakReference wrapper) ? wrapper.Target as vtkObjectBase : null;
      }
    }
  }
}
