/*
 * Wraps the native vtkImageDotProduct. It exposes only the class name, a new instance, a checked
 * downcast, and construction. Each instance call downcasts m_instance and throws
 * ApplicationException on IntPtr.Zero before touching Module1.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageDotProduct : vtkThreadedImageAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageDotProduct_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageDotProduct NewInstance()
    {
      IntPtr native = Module1.vtkImageDotProduct_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDotProduct(Module1.vtkImageDotProduct_NewInstance(native), false);
    }
    
    public static new vtkImageDotProduct SafeDownCast(vtkObject o)
    {
      // A null o throws NullReferenceException at this cast-and-call, before the zero check.
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDotProduct(Module1.vtkImageDotProduct_SafeDownCast(obj), false);
    }
    
    public vtkImageDotProduct() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageDotProduct_New());
          // The flag turns true only after the native pointer is attached. Any earlier exception
          // leads to Dispose(true) in the finally block.
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageDotProduct([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    public vtkImageDotProduct(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
    /// <summary>
    /// Each branch passes the flag straight to base.Dispose.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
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
