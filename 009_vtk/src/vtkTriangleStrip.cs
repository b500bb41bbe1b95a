/*
 * Wraps a native vtkTriangleStrip cell object on top of vtkCell, adding class-name lookup,
 * instance creation and checked downcasting. Every instance method converts the stored pointer
 * with vtkTriangleStrip_cast and throws ApplicationException when that yields zero. The
 * constructors either create a new native object or wrap an existing pointer.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkTriangleStrip : vtkCell {
    public new string GetClassName() {
      IntPtr tempReturn;
      IntPtr tempthis = vtkTriangleStrip_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      tempReturn = vtkTriangleStrip_GetClassName_03(tempthis);
      // PtrToStringAnsi copies the native characters into a new string, or returns null for a zero
      // pointer.
      return Marshal.PtrToStringAnsi(tempReturn);
    }

    public new vtkTriangleStrip NewInstance() {
      IntPtr tempthis = vtkTriangleStrip_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The result is not checked for zero before wrapping, and each call creates a new managed
      // object.
      return new vtkTriangleStrip(vtkTriangleStrip_NewInstance_04(tempthis), false);
    }

    public static new vtkTriangleStrip SafeDownCast(vtkObject o) {
      IntPtr cppResult = o.GetNativePointer();
      // A null o throws NullReferenceException before the native downcast is reached.
      IntPtr tempPointer0 = (IntPtr) vtkObject_SafeDownCast_05(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The vtkTriangleStrip_cast result is wrapped without its own zero check.
      IntPtr tempPointer1 = (IntPtr) vtkTriangleStrip_cast(tempPointer0);
      return new vtkTriangleStrip(tempPointer1, false);
    }

    public vtkTriangleStrip() : base(false) {
      bool tempOwn = false;
      try {
        // A failure here leaves tempOwn false, so the finally disposes the base object.
        SetNativePointer(vtkTriangleStrip_New_0107());
        tempOwn = true;
      }
      finally {
        if (!tempOwn)
          base.Dispose(true);
      }
    }

    public vtkTriangleStrip([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }

    public vtkTriangleStrip(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }

    #region Chain Dispatch

    private void CppDelete() {
    }

    #endregion

    protected override void Dispose([MarshalAs(UnmanagedType.U1) ]bool disposing) {
      if (disposing) {
        // Both branches just forward the flag to the base.
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
