/*
 * Wraps the native vtkImageDataStreamer so managed code can use it. Each method downcasts the
 * stored m_instance pointer to this class, throws ApplicationException if that gives IntPtr.Zero,
 * and only then calls a Module1 entry point. The default constructor creates a new native object;
 * the other two constructors hand a flag or an existing pointer to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageDataStreamer : vtkImageAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageDataStreamer_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // PtrToStringAnsi copies the native name into a new managed string and returns null if the
      // native call gives IntPtr.Zero.
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageDataStreamer NewInstance()
    {
      IntPtr native = Module1.vtkImageDataStreamer_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDataStreamer(Module1.vtkImageDataStreamer_NewInstance(native), false);
    }
    
    public static new vtkImageDataStreamer SafeDownCast(vtkObject o)
    {
      // If o is null, the cast-and-call throws NullReferenceException before any zero check runs.
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDataStreamer(Module1.vtkImageDataStreamer_SafeDownCast(obj), false);
    }
    
    public vtkImageDataStreamer() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageDataStreamer_New());
          // The flag becomes true only after both New and SetNativePointer return. If either
          // throws, the finally block sees false and disposes the half-built wrapper before the
          // exception propagates.
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageDataStreamer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    public vtkImageDataStreamer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
    /// <summary>
    /// Both branches end in base.Dispose with the same flag.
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
