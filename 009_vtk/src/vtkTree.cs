/*
 * Wraps a native tree object so managed code can query its structure. Each instance method first
 * converts the stored instance pointer with vtkTree_cast and throws ApplicationException if that
 * yields zero. It then forwards its integer vertex arguments to a matching native entry point and
 * returns the native result unchanged. The wrapper keeps no fields beyond what the base class
 * holds, so vertex ids are neither checked nor translated here.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkTree : vtkDirectedAcyclicGraph {
    public new string GetClassName() {
      IntPtr tempReturn;
      // A zero pointer means the wrapped object cannot be viewed as the native tree class, and the
      // throw stops the call before a null receiver reaches native code.
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      tempReturn = vtkTree_GetClassName_03(tempthis);
      // Marshal.PtrToStringAnsi copies the characters up to the first zero byte into a new managed
      // string, and gives null if the native call returned a zero pointer.
      return Marshal.PtrToStringAnsi(tempReturn);
    }

    public new vtkTree NewInstance() {
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The returned pointer is wrapped with bConst false and is not checked for zero, so every
      // call yields a new managed object.
      return new vtkTree(vtkTree_NewInstance_04(tempthis), false);
    }

    public static new vtkTree SafeDownCast(vtkObject o) {
      // A null o throws NullReferenceException here, before any native call.
      IntPtr cppResult = o.GetNativePointer();
      IntPtr tempPointer0 = (IntPtr) vtkObject_SafeDownCast_05(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Only the vtkObject downcast is checked for zero; the result of vtkTree_cast is wrapped as
      // it is.
      IntPtr tempPointer1 = (IntPtr) vtkTree_cast(tempPointer0);
      return new vtkTree(tempPointer1, false);
    }

    public int GetNumberOfChildren(int v) {
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return vtkTree_GetNumberOfChildren_07(tempthis, v);
    }

    public int GetChild(int v, int i) {
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return vtkTree_GetChild_08(tempthis, v, i);
    }

    public void GetChildren(int v, vtkAdjacentVertexIterator it) {
      // The iterator argument is validated before this object is cast, so a bad iterator throws
      // even when this wrapper is fine, and a null it throws NullReferenceException.
      IntPtr cppResult = it.GetNativePointer();
      IntPtr tempPointer0 = (IntPtr) vtkAdjacentVertexIterator_SafeDownCast_010(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Nothing is returned here; the native call receives the iterator's pointer together with
      // the vertex id.
      vtkTree_GetChildren_011(tempthis, v, tempPointer0);
    }

    public int GetParent(int v) {
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The vertex id goes to native code unchecked, and its integer result comes back unchanged.
      return vtkTree_GetParent_012(tempthis, v);
    }

    public int GetLevel(int v) {
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return vtkTree_GetLevel_013(tempthis, v);
    }

    [return: MarshalAs(UnmanagedType.U1) ]
    public bool IsLeaf(int vertex) {
      IntPtr tempthis = vtkTree_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return vtkTree_IsLeaf_014(tempthis, vertex);
    }

    public vtkTree() : base(false) {
      bool tempOwn = false;
      try {
        // If creating or storing the native object throws, tempOwn stays false and the finally
        // block disposes the partly built base object; on success nothing is disposed.
        SetNativePointer(vtkTree_New_0115());
        tempOwn = true;
      }
      finally {
        if (!tempOwn)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Creates no native object; the flag goes straight to the base constructor.
    /// </summary>
    public vtkTree([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast use this with bConst false.
    /// </summary>
    public vtkTree(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }

    #region Chain Dispatch

    private void CppDelete() {
    }

    #endregion

    protected override void Dispose([MarshalAs(UnmanagedType.U1) ]bool disposing) {
      if (disposing) {
        // CppDelete has an empty body, so this step does nothing, but the finally still runs
        // base.Dispose(true) even if it threw.
        try {
          CppDelete();
        } finally {
          base.Dispose(true);
        }
      } else {
        // When disposing is false, CppDelete is skipped and only the base disposal runs.
        base.Dispose(false);
      }
    }
  }
}
