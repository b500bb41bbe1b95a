/*
 * Wraps a native depth-first tree iterator. Callers hand it a tree with SetTree, choose an integer
 * mode and a start vertex, then pull vertices with HasNext and Next. Every call goes through
 * vtkTreeDFSIterator_cast on the stored pointer and throws ApplicationException when that yields
 * zero. The wrapper keeps no fields of its own, so the tree, mode and position live only in the
 * native object, and no call order is checked on the managed side.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkTreeDFSIterator : vtkObject {
    public new string GetClassName() {
      IntPtr tempReturn;
      IntPtr tempthis = vtkTreeDFSIterator_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      tempReturn = vtkTreeDFSIterator_GetClassName_03(tempthis);
      // Marshal.PtrToStringAnsi copies the native characters into a new managed string, or gives
      // null for a zero pointer.
      return Marshal.PtrToStringAnsi(tempReturn);
    }

    public new vtkTreeDFSIterator NewInstance() {
      IntPtr tempthis = vtkTreeDFSIterator_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The native result is wrapped unchecked with bConst false, giving a new managed object each
      // call.
      return new vtkTreeDFSIterator(vtkTreeDFSIterator_NewInstance_04(tempthis), false);
    }

    public static new vtkTreeDFSIterator SafeDownCast(vtkObject o) {
      // A null o throws NullReferenceException before any native call.
      IntPtr cppResult = o.GetNativePointer();
      IntPtr tempPointer0 = (IntPtr) vtkObject_SafeDownCast_05(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Only the first downcast is checked for zero; this cast's result is wrapped as it is.
      IntPtr tempPointer1 = (IntPtr) vtkTreeDFSIterator_cast(tempPointer0);
      return new vtkTreeDFSIterator(tempPointer1, false);
    }

    public void SetTree(vtkTree graph) {
      // The tree's pointer is checked through vtkTree_SafeDownCast_07 before this object is cast,
      // so a wrong argument is reported first; a null graph throws NullReferenceException.
      IntPtr cppResult = graph.GetNativePointer();
      IntPtr tempPointer0 = (IntPtr) vtkTree_SafeDownCast_07(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr tempthis = vtkTreeDFSIterator_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Only the native pointer is passed; this wrapper does not store the managed vtkTree object.
      vtkTreeDFSIterator_SetTree_08(tempthis, tempPointer0);
    }

    public void SetMode(int mode) {
      IntPtr tempthis = vtkTreeDFSIterator_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The mode is forwarded unchecked, and no range is enforced on the managed side.
      vtkTreeDFSIterator_SetMode_09(tempthis, mode);
    }

    public void SetStartVertex(int vertex) {
      IntPtr tempthis = vtkTreeDFSIterator_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The vertex id is forwarded as given, with no check against the tree's vertex count here.
      vtkTreeDFSIterator_SetStartVertex_010(tempthis, vertex);
    }

    public int Next() {
      IntPtr tempthis = vtkTreeDFSIterator_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Returns the native integer unchanged; this wrapper does not consult HasNext before calling
      // it.
      return vtkTreeDFSIterator_Next_011(tempthis);
    }

    [return: MarshalAs(UnmanagedType.U1) ]
    public bool HasNext() {
      IntPtr tempthis = vtkTreeDFSIterator_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return vtkTreeDFSIterator_HasNext_012(tempthis);
    }

    public vtkTreeDFSIterator() : base(false) {
      bool tempOwn = false;
      try {
        // If creation or SetNativePointer throws, tempOwn stays false and the finally disposes the
        // base object.
        SetNativePointer(vtkTreeDFSIterator_New_0113());
        tempOwn = true;
      }
      finally {
        if (!tempOwn)
          base.Dispose(true);
      }
    }

    public vtkTreeDFSIterator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }

    public vtkTreeDFSIterator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }

    #region Chain Dispatch

    private void CppDelete() {
    }

    #endregion

    protected override void Dispose([MarshalAs(UnmanagedType.U1) ]bool disposing) {
      if (disposing) {
        // Both branches pass the same flag to the base, so this override adds no cleanup of its
        // own.
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
