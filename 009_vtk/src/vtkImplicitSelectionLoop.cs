/*
 * Wraps a native selection-loop implicit function so managed code can read its class name, create
 * another native instance, downcast a vtkObject to this type and evaluate the function at a 3D
 * point. All calls pass through vtk.detail.NativeMethods. Every instance method repeats the
 * downcast of m_instance and throws ApplicationException when that returns a zero pointer.
 */
using System;
using System.Runtime.InteropServices;
using vtk.detail;

namespace vtk {
  public class vtkImplicitSelectionLoop : vtkImplicitFunction {
#region Methods
    public  string GetClassName() {
      IntPtr __result_cs;
      IntPtr instance = NativeMethods.vtkImplicitSelectionLoop_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkObjectBase_GetClassName(instance);
      return Marshal.PtrToStringAnsi(__result_cs);
    }
    
    public  vtkImplicitSelectionLoop NewInstance() {
      IntPtr __result_cs;
      IntPtr instance = NativeMethods.vtkImplicitSelectionLoop_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkImplicitSelectionLoop_NewInstance(instance);
      return new vtkImplicitSelectionLoop(__result_cs, false);
    }
    
    public static new vtkImplicitSelectionLoop SafeDownCast( vtkObject o) {
      // Passing null for o throws NullReferenceException here, before any native call is made.
      IntPtr o_cs = o.GetNativePointer();
      IntPtr __result_cs;
      IntPtr o_vtk = NativeMethods.vtkObject_SafeDownCast(o_cs);
      if (o_vtk == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkImplicitSelectionLoop_SafeDownCast(o_vtk);
      return new vtkImplicitSelectionLoop(__result_cs, false);
    }
    
    /// <summary>
    /// The result is whatever double the native evaluation returns for (x, y, z), and no range or
    /// sign check is made on the managed side.
    /// </summary>
    public  double EvaluateFunction( double x,  double y,  double z) {
      double __result;
      IntPtr instance = NativeMethods.vtkImplicitSelectionLoop_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result = NativeMethods.vtkImplicitSelectionLoop_EvaluateFunction(instance, x, y, z);
      return __result;
    }
#endregion
    
    public vtkImplicitSelectionLoop() : base(false) {
      bool success = false;
      try {
        IntPtr native;
        // Native creation and pointer registration share the try block, so a throw from either
        // leaves success false and triggers base.Dispose(true) in finally.
        native = NativeMethods.vtkImplicitSelectionLoop_vtkImplicitSelectionLoop_0();
        SetNativePointer(native);
        success = true;
      }
      finally {
        if (!success)
          base.Dispose(true);
      }
    }
    
    public vtkImplicitSelectionLoop([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    
    /// <summary>
    /// Wraps an existing native pointer without creating a new native object. NewInstance and
    /// SafeDownCast build their results through this constructor.
    /// </summary>
    public vtkImplicitSelectionLoop(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    
    private void InitializePointerManagementables() {
    }
    
    /// <summary>
    /// Adds no cleanup of its own and leaves all release work to the base Dispose.
    /// </summary>
    protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool disposing) {
      base.Dispose(disposing);
    }
  }
}
