/*
 * Wraps a native tessellator object and exposes read-only integer queries plus one counter reset.
 * Every instance member recasts m_instance with the native SafeDownCast, throws
 * ApplicationException on null, and returns or forwards the native result without caching. Each
 * query therefore reflects the native object's state at the moment of the call. Unlike the other
 * wrappers, its Dispose calls the private Shutdown hook before handing off to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkStreamingTessellator : vtkObject
  {
    /// <summary>
    /// Returns the native class name, copied from its ANSI C string into a managed string.
    /// </summary>
    unsafe public string GetClassName() {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer()) ;
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* classNamePtr = ((global::vtkObjectBase*)ptr) -> GetClassName() ;
      System.IntPtr classNameIntPtr = new System.IntPtr(classNamePtr);
      return Marshal.PtrToStringAnsi(classNameIntPtr);
    }

    /// <summary>
    /// Wraps the separate native object returned by the native NewInstance in a new managed
    /// instance.
    /// </summary>
    unsafe public new vtkStreamingTessellator NewInstance() {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkStreamingTessellator* _temp = ptr -> NewInstance() ;
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkStreamingTessellator(_tempIntPtr, false);
    }

    /// <summary>
    /// The vtkObject cast on the argument's pointer is checked first and throws on null. The
    /// pointer is then cast to this class and wrapped in a new managed object over the same
    /// address.
    /// </summary>
    unsafe public new static vtkStreamingTessellator SafeDownCast(vtkObject o) {
      global::vtkObjectBase* _o = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      global::vtkObject* downcastPtr = global::vtkObject.SafeDownCast(_o);
      if (downcastPtr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkStreamingTessellator* _temp = global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)downcastPtr);
      System.IntPtr _tempIntPtr = new System.IntPtr(_temp);
      return new vtkStreamingTessellator(_tempIntPtr, false);
    }

    /// <summary>
    /// k is forwarded unchecked and the native int is returned as is, so any bounds on k are
    /// enforced only by native code.
    /// </summary>
    unsafe public int GetEmbeddingDimension(int k) {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return ptr -> GetEmbeddingDimension(k) ;
    }

    /// <summary>
    /// Same pattern as GetEmbeddingDimension: k is passed through unchecked and the native int is
    /// returned directly.
    /// </summary>
    unsafe public int GetFieldSize(int k) {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return ptr -> GetFieldSize(k) ;
    }

    /// <summary>
    /// Returns the native value directly. No value is stored on the managed side.
    /// </summary>
    unsafe public int GetMaximumNumberOfSubdivisions() {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return ptr -> GetMaximumNumberOfSubdivisions() ;
    }

    /// <summary>
    /// Forwards with no arguments and no result. Because nothing is cached here, later GetCaseCount
    /// and GetSubcaseCount calls read whatever the native object reports after the reset.
    /// </summary>
    unsafe public void ResetCounts() {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
       ptr -> ResetCounts() ;
    }

    /// <summary>
    /// c is passed through unchecked and the native int is returned unchanged.
    /// </summary>
    unsafe public int GetCaseCount(int c) {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return ptr -> GetCaseCount(c) ;
    }

    /// <summary>
    /// Both casenum and sub go to native code untouched, and the native int comes back directly.
    /// </summary>
    unsafe public int GetSubcaseCount(int casenum, int sub) {
      global::vtkStreamingTessellator* ptr =
        global::vtkStreamingTessellator.SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
      if (ptr == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return ptr -> GetSubcaseCount(casenum, sub) ;
    }

    /// <summary>
    /// When New or SetNativePointer throws, the finally block finds success false and disposes the
    /// wrapper. The exception still propagates.
    /// </summary>
    unsafe public vtkStreamingTessellator() : base(false) {
      bool success = false;
      try {
        System.IntPtr p = new System.IntPtr(global::vtkStreamingTessellator.New());
        SetNativePointer(p);
        success = true;
      } finally {
        if (!success)
          base.Dispose(true);
      }
    }

    public vtkStreamingTessellator(bool  donothing) : base(donothing) {
    }

    public vtkStreamingTessellator(IntPtr native, bool  bConst) : base(native, bConst)
    {
    }
#region IDisposable Support

    /// <summary>
    /// Has an empty body, but Dispose calls it when disposing is true, so cleanup added here runs
    /// before base.Dispose(true).
    /// </summary>
    void Shutdown() {
    }

    /// <summary>
    /// Shutdown runs inside try, so base.Dispose(true) in finally still runs if Shutdown throws.
    /// With disposing false, Shutdown is skipped and base.Dispose(false) is called.
    /// </summary>
    protected override void Dispose(bool  disposing) {
      if (disposing)
      {
        try {
          Shutdown() ;
        } finally {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(false);
      }
    }


#endregion
  }
}
