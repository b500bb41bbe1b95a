/*
 * Wraps the native vtkImageDilateErode3D. Each call downcasts m_instance, throws
 * ApplicationException on IntPtr.Zero, and otherwise forwards to Module1. Beyond the shared
 * class-name, new-instance and downcast helpers, the only setting exposed is the kernel size. The
 * constructors and Dispose use the same create-or-dispose and base-delegation pattern as the other
 * wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageDilateErode3D : vtkImageSpatialAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageDilateErode3D_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageDilateErode3D NewInstance()
    {
      IntPtr native = Module1.vtkImageDilateErode3D_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDilateErode3D(Module1.vtkImageDilateErode3D_NewInstance(native), false);
    }
    
    public static new vtkImageDilateErode3D SafeDownCast(vtkObject o)
    {
      // A null o throws NullReferenceException here. A zero result from the generic downcast
      // throws ApplicationException before this class's downcast is tried.
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDilateErode3D(Module1.vtkImageDilateErode3D_SafeDownCast(obj), false);
    }
    
    public void SetKernelSize(int size0, int size1, int size2)
    {
      IntPtr native = Module1.vtkImageDilateErode3D_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // All three sizes are passed through unchanged. The managed side does no range or sign
      // check, so zero or negative values reach the native setter as given.
      Module1.vtkImageDilateErode3D_SetKernelSize(native, size0, size1, size2);
    }
    
    public vtkImageDilateErode3D() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageDilateErode3D_New());
          // Reached only if New and SetNativePointer both succeed. Otherwise the finally block
          // disposes the wrapper.
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageDilateErode3D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    public vtkImageDilateErode3D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Whatever the disposing flag, the base class gets the same value.
      if (disposing) {
        {
          try {
            
          } finally {
            base.Dispose(disposing);
          }
        }
        return;
      }
      base.Dispose(disposing);
    }
  }
}
