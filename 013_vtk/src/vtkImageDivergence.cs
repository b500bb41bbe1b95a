/*
 * Wraps the native vtkImageDivergence. It exposes only the class name, a new instance of the same
 * native type, a checked downcast, and construction. Every instance call downcasts m_instance
 * first and throws ApplicationException on IntPtr.Zero.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageDivergence : vtkThreadedImageAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageDivergence_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageDivergence NewInstance()
    {
      IntPtr native = Module1.vtkImageDivergence_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDivergence(Module1.vtkImageDivergence_NewInstance(native), false);
    }
    
    public static new vtkImageDivergence SafeDownCast(vtkObject o)
    {
      // A null o makes this cast-and-call throw NullReferenceException before the zero check.
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDivergence(Module1.vtkImageDivergence_SafeDownCast(obj), false);
    }
    
    public vtkImageDivergence() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageDivergence_New());
          // The flag stays false if New or SetNativePointer throws, and then the finally block
          // calls Dispose(true).
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageDivergence([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    public vtkImageDivergence(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
    /// <summary>
    /// Both paths hand the flag unchanged to base.Dispose.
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
