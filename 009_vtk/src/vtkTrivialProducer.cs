/*
 * Wraps a native vtkTrivialProducer object on top of vtkAlgorithm, adding only class-name lookup,
 * instance creation and checked downcasting. Each instance method converts the stored pointer with
 * vtkTrivialProducer_cast and throws ApplicationException on zero. SafeDownCast checks the generic
 * vtkObject downcast instead before wrapping the result.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkTrivialProducer : vtkAlgorithm {
    public new string GetClassName() {
      IntPtr tempReturn;
      IntPtr tempthis = vtkTrivialProducer_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      tempReturn = vtkTrivialProducer_GetClassName_03(tempthis);
      // PtrToStringAnsi returns a managed copy of the native characters, or null for a zero
      // pointer.
      return Marshal.PtrToStringAnsi(tempReturn);
    }

    public new vtkTrivialProducer NewInstance() {
      IntPtr tempthis = vtkTrivialProducer_cast(m_instance);
      if (tempthis == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The native pointer is wrapped unchecked with bConst false, giving a new managed object per
      // call.
      return new vtkTrivialProducer(vtkTrivialProducer_NewInstance_04(tempthis), false);
    }

    public static new vtkTrivialProducer SafeDownCast(vtkObject o) {
      IntPtr cppResult = o.GetNativePointer();
      // A null o throws NullReferenceException; a zero downcast throws ApplicationException.
      IntPtr tempPointer0 = (IntPtr) vtkObject_SafeDownCast_05(cppResult);
      if (tempPointer0 == IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr tempPointer1 = (IntPtr) vtkTrivialProducer_cast(tempPointer0);
      return new vtkTrivialProducer(tempPointer1, false);
    }

    public vtkTrivialProducer() : base(false) {
      bool tempOwn = false;
      try {
        // If creation or SetNativePointer throws, tempOwn stays false and the finally disposes the
        // base object.
        SetNativePointer(vtkTrivialProducer_New_0107());
        tempOwn = true;
      }
      finally {
        if (!tempOwn)
          base.Dispose(true);
      }
    }

    public vtkTrivialProducer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }

    public vtkTrivialProducer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }

    #region Chain Dispatch

    private void CppDelete() {
    }

    #endregion

    protected override void Dispose([MarshalAs(UnmanagedType.U1) ]bool disposing) {
      if (disposing) {
        // Both branches forward the flag unchanged, so this override does no cleanup of its own.
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
