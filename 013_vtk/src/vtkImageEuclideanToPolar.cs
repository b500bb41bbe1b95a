/*
 * Wraps the native vtkImageEuclideanToPolar, which derives from vtkThreadedImageAlgorithm. It adds
 * nothing beyond class name, new instance, checked downcast and construction. Each instance call
 * downcasts m_instance and throws ApplicationException on IntPtr.Zero before any other native
 * call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageEuclideanToPolar : vtkThreadedImageAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageEuclideanToPolar_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The returned name is copied into a new managed string; a zero pointer from the native call
      // would give null.
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageEuclideanToPolar NewInstance()
    {
      IntPtr native = Module1.vtkImageEuclideanToPolar_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageEuclideanToPolar(Module1.vtkImageEuclideanToPolar_NewInstance(native), false);
    }
    
    public static new vtkImageEuclideanToPolar SafeDownCast(vtkObject o)
    {
      // A null o throws NullReferenceException during this cast-and-call.
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageEuclideanToPolar(Module1.vtkImageEuclideanToPolar_SafeDownCast(obj), false);
    }
    
    public vtkImageEuclideanToPolar() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageEuclideanToPolar_New());
          // This runs only after the native object is attached. If anything throws earlier, the
          // finally block disposes the wrapper.
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageEuclideanToPolar([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    public vtkImageEuclideanToPolar(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
    /// <summary>
    /// Both branches delegate to base.Dispose with the same flag.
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
