/*
 * Wraps a native implicit-function object so managed code can read its class name, create another
 * instance of the same native type, downcast a generic vtkObject to this type and evaluate the
 * function at a point. Every instance method first repeats the native downcast of m_instance and
 * throws ApplicationException when it yields a zero pointer. Only then does it forward to one
 * native entry point and convert the result.
 */
using System;
using System.Runtime.InteropServices;
using vtk.detail;

namespace vtk {
  public class vtkImplicitDataSet : vtkImplicitFunction {
#region Methods
    public  string GetClassName() {
      IntPtr __result_cs;
      IntPtr instance = NativeMethods.vtkImplicitDataSet_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkObjectBase_GetClassName(instance);
      // Marshal.PtrToStringAnsi copies the native ANSI text into a new managed string, so the
      // returned value does not depend on the native buffer afterwards.
      return Marshal.PtrToStringAnsi(__result_cs);
    }
    
    public  vtkImplicitDataSet NewInstance() {
      IntPtr __result_cs;
      IntPtr instance = NativeMethods.vtkImplicitDataSet_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkImplicitDataSet_NewInstance(instance);
      return new vtkImplicitDataSet(__result_cs, false);
    }
    
    public static new vtkImplicitDataSet SafeDownCast( vtkObject o) {
      // Passing null for o throws NullReferenceException here, before any native call is made.
      IntPtr o_cs = o.GetNativePointer();
      IntPtr __result_cs;
      // This first downcast checks that the pointer is a vtkObject at all, and only its zero
      // result raises ApplicationException.
      IntPtr o_vtk = NativeMethods.vtkObject_SafeDownCast(o_cs);
      if (o_vtk == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __result_cs = NativeMethods.vtkImplicitDataSet_SafeDownCast(o_vtk);
      return new vtkImplicitDataSet(__result_cs, false);
    }
    
    public  double EvaluateFunction( double x,  double y,  double z) {
      double __result;
      IntPtr instance = NativeMethods.vtkImplicitDataSet_SafeDownCast(m_instance);
      if (instance == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // x, y and z reach the native function unchanged, and its double is returned as is.
      __result = NativeMethods.vtkImplicitDataSet_EvaluateFunction(instance, x, y, z);
      return __result;
    }
#endregion
    
    public vtkImplicitDataSet() : base(false) {
      bool success = false;
      // If the native constructor or SetNativePointer throws, success stays false and the finally
      // block calls base.Dispose(true) before the exception carries on.
      try {
        IntPtr native;
        native = NativeMethods.vtkImplicitDataSet_vtkImplicitDataSet_0();
        SetNativePointer(native);
        success = true;
      }
      finally {
        if (!success)
          base.Dispose(true);
      }
    }
    
    public vtkImplicitDataSet([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    
    public vtkImplicitDataSet(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    
    private void InitializePointerManagementables() {
    }
    
    protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool disposing) {
      base.Dispose(disposing);
    }
  }
}
