/*
 * Exposes a native 2D-actor collection to managed code through thin wrappers over Module1 entry
 * points. Each instance method reads the inherited m_instance pointer and re-casts it with
 * vtkActor2DCollection_SafeDownCast. If that cast gives null, the method throws
 * ApplicationException before any native call runs. Wrapper arguments go through their own
 * cast-and-check step before the instance does. Native pointers handed back are wrapped in new
 * managed objects built with bConst false, and the parameterless constructor is the only place
 * that creates a native collection.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Several members are declared new and hide same-named members of vtkPropCollection or its
  /// bases. Which version runs depends on the static type of the reference: a call through a
  /// vtkPropCollection-typed variable binds to the base member, not to these.
  /// </summary>
  public  class vtkActor2DCollection : vtkPropCollection
  {
      /// <summary>
      /// Reads the name through the generic vtkObjectBase_GetClassName entry point after the
      /// downcast check. Marshal.PtrToStringAnsi then copies the native character buffer into a
      /// managed string, stopping at the first zero byte. The native buffer is not freed here.
      /// </summary>
      public new unsafe string GetClassName()
      {
          System.IntPtr instance = m_instance;
          // The downcast is repeated on every call instead of being cached. Each method therefore
          // checks the pointer as it is at call time.
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          sbyte* className = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)className);
          return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ReturnValue_nint);
      }
    /// <summary>
    /// The native object makes a fresh instance of its own class, and the pointer is wrapped
    /// through the (IntPtr, bool) constructor. The parameterless constructor, with its
    /// vtkActor2DCollection_New call and cleanup guard, plays no part here.
    /// </summary>
    public new unsafe vtkActor2DCollection NewInstance ()
    {
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkActor2DCollection* created = global::Module1.vtkActor2DCollection_NewInstance(instance___);
          global::System.IntPtr __ReturnValue_nint = new global::System.IntPtr((void*)created);
          return new vtkActor2DCollection(__ReturnValue_nint, false);
      }
      /// <summary>
      /// Casts in two steps: first to vtkObject, throwing ApplicationException if even that fails,
      /// then to vtkActor2DCollection, whose result is wrapped with bConst false. A null o throws
      /// NullReferenceException at GetNativePointer, because the cast to vtkObjectBase lets null
      /// through.
      /// </summary>
      public static new unsafe vtkActor2DCollection SafeDownCast(vtkObject o)
      {
          global::System.IntPtr __o = ((vtkObjectBase)o).GetNativePointer();
          global::vtkObject* nativeObject = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)__o.ToPointer());
          if (nativeObject == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkActor2DCollection* __dcasted = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)nativeObject);
          global::System.IntPtr __dcasted_nint = new global::System.IntPtr((void*)__dcasted);
          return new vtkActor2DCollection(__dcasted_nint, false);
      }
    /// <summary>
    /// Takes no arguments and returns nothing. The wrapper keeps the same m_instance afterwards, so
    /// only native state can change.
    /// </summary>
    public new unsafe void Sort ()
    {
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkActor2DCollection_Sort(instance___);
    }
    /// <summary>
    /// The actor is resolved and checked before the collection itself. A wrong actor type therefore
    /// throws even when m_instance is also invalid. A null a throws NullReferenceException from
    /// GetNativePointer rather than ApplicationException.
    /// </summary>
    public unsafe void AddItem (vtkActor2D a)
    {
          global::System.IntPtr native_a = ((vtkObjectBase)a).GetNativePointer();
          global::vtkActor2D* _a = global::Module1.vtkActor2D_SafeDownCast((global::vtkObjectBase*)native_a.ToPointer());
          if (_a == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkActor2DCollection_AddItem(instance___, _a);
    }
    /// <summary>
    /// Uses the same argument-then-instance check order as AddItem. The native int answer comes
    /// back unchanged and is not converted to bool.
    /// </summary>
    public unsafe int IsItemPresent (vtkActor2D a)
    {
          global::System.IntPtr native_a = ((vtkObjectBase)a).GetNativePointer();
          global::vtkActor2D* _a = global::Module1.vtkActor2D_SafeDownCast((global::vtkObjectBase*)native_a.ToPointer());
          if (_a == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkActor2DCollection_IsItemPresent(instance___, _a);
    }
    /// <summary>
    /// The native pointer is wrapped as is in a new vtkActor2D with bConst false, so the managed
    /// result is never null. Every call creates a separate wrapper, even when the native actor is
    /// the same one.
    /// </summary>
    public new unsafe vtkActor2D GetNextActor2D ()
    {
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkActor2D* actor = global::Module1.vtkActor2DCollection_GetNextActor2D(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)actor);
          return new vtkActor2D(__ReturnValue_nint, false);
    }
    /// <summary>
    /// Same wrapping as GetNextActor2D, through a different native entry point.
    /// </summary>
    public new unsafe vtkActor2D GetLastActor2D ()
    {
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkActor2D* actor = global::Module1.vtkActor2DCollection_GetLastActor2D(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)actor);
          return new vtkActor2D(__ReturnValue_nint, false);
    }
    /// <summary>
    /// Hides the base GetNextItem and returns vtkActor2D instead. It calls its own native entry
    /// point, separate from GetNextActor2D's, but wraps the result the same way.
    /// </summary>
    public new unsafe vtkActor2D GetNextItem ()
    {
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkActor2D* actor = global::Module1.vtkActor2DCollection_GetNextItem(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)actor);
          return new vtkActor2D(__ReturnValue_nint, false);
    }
    /// <summary>
    /// Counterpart of GetLastActor2D under the hidden base name; the result is a new non-null
    /// wrapper on every call.
    /// </summary>
    public new unsafe vtkActor2D GetLastItem ()
    {
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkActor2D* actor = global::Module1.vtkActor2DCollection_GetLastItem(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)actor);
          return new vtkActor2D(__ReturnValue_nint, false);
    }
    /// <summary>
    /// The viewport is checked before the collection, mirroring AddItem. Both native pointers go
    /// straight to the native overlay call, and this class keeps neither of them.
    /// </summary>
    public unsafe void RenderOverlay (vtkViewport viewport)
    {
          global::System.IntPtr native_viewport = ((vtkObjectBase)viewport).GetNativePointer();
          global::vtkViewport* _viewport = global::Module1.vtkViewport_SafeDownCast((global::vtkObjectBase*)native_viewport.ToPointer());
          if (_viewport == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkActor2DCollection* instance___ = global::Module1.vtkActor2DCollection_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkActor2DCollection_RenderOverlay(instance___, _viewport);
    }
    /// <summary>
    /// Calls the base (bool) constructor with false, then creates the native object here and
    /// attaches it with SetNativePointer.
    /// </summary>
    public unsafe vtkActor2DCollection() : base(false)
    {
        // bOwnsHandle becomes true only after SetNativePointer returns. If
        // vtkActor2DCollection_New or SetNativePointer throws, the finally block sees false and
        // runs base.Dispose(true) before the exception leaves the constructor.
        var bOwnsHandle = false;
        try
        {
global::vtkActor2DCollection* __ret =
    global::Module1.vtkActor2DCollection_New();
          global::System.IntPtr native_nint = new System.IntPtr((void*)__ret);
base.SetNativePointer(native_nint);
         bOwnsHandle = true;
        }
        finally
        {
            if (!bOwnsHandle)
                base.Dispose(true);
        }
    }
    /// <summary>
    /// Creates no native object here; what the flag does is left to the base constructor.
    /// </summary>
    public vtkActor2DCollection([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer. NewInstance, SafeDownCast and the item getters all use
    /// this constructor with bConst false.
    /// </summary>
    public vtkActor2DCollection(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

        void __InitializeProxyObjects()
        {
        }

    /// <summary>
    /// With disposing true, the empty try still routes through finally, so base.Dispose(true) runs.
    /// With disposing false, only base.Dispose(false) runs, and any release of native resources is
    /// done in the base class.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
        if (disposing)
        {
            try
            {
            }
            finally
            {
                base.Dispose(true);
            }
        }
        else
            base.Dispose(false);
    }
  }
}
