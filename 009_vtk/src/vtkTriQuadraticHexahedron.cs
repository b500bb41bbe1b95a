/*
 * Gives managed code a handle to a native vtkTriQuadraticHexahedron object, adding only type
 * identity and construction on top of vtkNonLinearCell. GetClassName, NewInstance and SafeDownCast
 * convert a native pointer with vtkTriQuadraticHexahedron_cast, and each throws
 * ApplicationException when a checked conversion yields zero. The constructors either create a new
 * native object or wrap an existing pointer.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkTriQuadraticHexahedron : vtkNonLinearCell {
    public new string GetClassName() {
      IntPtr tempReturn;
      IntPtr tempthis = vtkTriQuadraticHexahedron_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      tempReturn = vtkTriQuadraticHexahedron_GetClassName_03(tempthis);
      // PtrToStringAnsi builds a new managed string from the native characters, or null for a zero
      // pointer.
      return Marshal.PtrToStringAnsi(tempReturn);
    }

    public new vtkTriQuadraticHexahedron NewInstance() {
      IntPtr tempthis = vtkTriQuadraticHexahedron_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The new pointer is wrapped with bConst false and is not checked for zero.
      return new vtkTriQuadraticHexahedron(vtkTriQuadraticHexahedron_NewInstance_04(tempthis), false);
    }

    public static new vtkTriQuadraticHexahedron SafeDownCast(vtkObject o) {
      IntPtr cppResult = o.GetNativePointer();
      // A null o throws NullReferenceException here; a zero downcast result throws
      // ApplicationException.
      IntPtr tempPointer0 = (IntPtr) vtkObject_SafeDownCast_05(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr tempPointer1 = (IntPtr) vtkTriQuadraticHexahedron_cast(tempPointer0);
      return new vtkTriQuadraticHexahedron(tempPointer1, false);
    }

    public vtkTriQuadraticHexahedron() : base(false) {
      bool tempOwn = false;
      try {
        // On any exception, tempOwn stays false and the finally disposes the base object.
        SetNativePointer(vtkTriQuadraticHexahedron_New_0107());
        tempOwn = true;
      }
      finally {
        if (!tempOwn)
          base.Dispose(true);
      }
    }

    public vtkTriQuadraticHexahedron([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }

    public vtkTriQuadraticHexahedron(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }

    #region Chain Dispatch

    private void CppDelete() {
    }

    #endregion

    protected override void Dispose([MarshalAs(UnmanagedType.U1) ]bool disposing) {
      if (disposing) {
        // Both branches forward the flag unchanged to the base.
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
