/*
 * Wraps a native implicit halo function and exposes only three things: its class name, a fresh
 * instance of the same native type and a downcast from any vtkObject. All work goes through
 * vtk.detail.NativeMethods. The instance methods repeat the downcast of m_instance on every call
 * rather than caching it.
 */
using System;
using System.Runtime.InteropServices;
using vtk.detail;

namespace vtk {
  public class vtkImplicitHalo : vtkImplicitFunction {
#region Methods
    public  string GetClassName() {
      IntPtr __result_cs;
      IntPtr instance = NativeMethods.vtkImplicitHalo_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The class name comes from the shared vtkObjectBase entry point, applied to the pointer
      // already downcast to this type.
      __result_cs = NativeMethods.vtkObjectBase_GetClassName(instance);
      return Marshal.PtrToStringAnsi(__result_cs);
    }
    
    public  vtkImplicitHalo NewInstance() {
      IntPtr __result_cs;
      IntPtr instance = NativeMethods.vtkImplicitHalo_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkImplicitHalo_NewInstance(instance);
      // The new native pointer is wrapped with bConst set to false, the same flag SafeDownCast
      // passes.
      return new vtkImplicitHalo(__result_cs, false);
    }
    
    public static new vtkImplicitHalo SafeDownCast( vtkObject o) {
      IntPtr o_cs = o.GetNativePointer();
      IntPtr __result_cs;
      IntPtr o_vtk = NativeMethods.vtkObject_SafeDownCast(o_cs);
      if (o_vtk == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkImplicitHalo_SafeDownCast(o_vtk);
      return new vtkImplicitHalo(__result_cs, false);
    }
#endregion
    
    public vtkImplicitHalo() : base(false) {
      // success is set only after SetNativePointer returns, so any failure before that point makes
      // the finally block call base.Dispose(true).
      bool success = false;
      try {
        IntPtr native;
        native = NativeMethods.vtkImplicitHalo_vtkImplicitHalo_0();
        SetNativePointer(native);
        success = true;
      }
      finally {
        if (!success)
          base.Dispose(true);
      }
    }
    
    public vtkImplicitHalo([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    
    public vtkImplicitHalo(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    
    private void InitializePointerManagementables() {
    }
    
    protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool disposing) {
      base.Dispose(disposing);
    }
  }
}
