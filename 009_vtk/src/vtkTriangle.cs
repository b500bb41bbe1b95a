/*
 * Wraps a native vtkTriangle cell object and offers only class-name lookup, instance creation and
 * checked downcasting on top of vtkCell. Each method casts a native pointer with vtkTriangle_cast
 * and throws ApplicationException when a checked cast gives zero.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkTriangle : vtkCell {
    public new string GetClassName() {
      IntPtr tempReturn;
      IntPtr tempthis = vtkTriangle_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      tempReturn = vtkTriangle_GetClassName_03(tempthis);
      // PtrToStringAnsi returns null if the native side gave a zero pointer, and otherwise a new
      // managed copy.
      return Marshal.PtrToStringAnsi(tempReturn);
    }

    public new vtkTriangle NewInstance() {
      IntPtr tempthis = vtkTriangle_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Each call wraps the native result in a new managed object with bConst false.
      return new vtkTriangle(vtkTriangle_NewInstance_04(tempthis), false);
    }

    public static new vtkTriangle SafeDownCast(vtkObject o) {
      IntPtr cppResult = o.GetNativePointer();
      // A null o throws NullReferenceException; only this first downcast is checked for zero.
      IntPtr tempPointer0 = (IntPtr) vtkObject_SafeDownCast_05(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr tempPointer1 = (IntPtr) vtkTriangle_cast(tempPointer0);
      return new vtkTriangle(tempPointer1, false);
    }

    public vtkTriangle() : base(false) {
      bool tempOwn = false;
      try {
        // If creating or storing the pointer throws, tempOwn stays false and the finally disposes
        // the base object.
        SetNativePointer(vtkTriangle_New_0107());
        tempOwn = true;
      }
      finally {
        if (!tempOwn)
          base.Dispose(true);
      }
    }

    public vtkTriangle([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }

    /// <summary>
    /// Wraps an existing pointer; SafeDownCast and NewInstance pass bConst false.
    /// </summary>
    public vtkTriangle(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }

    #region Chain Dispatch

    private void CppDelete() {
    }

    #endregion

    protected override void Dispose([MarshalAs(UnmanagedType.U1) ]bool disposing) {
      if (disposing) {
        // Both branches forward the same flag to the base, adding no cleanup here.
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
