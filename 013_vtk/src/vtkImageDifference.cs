/*
 * Wraps the native vtkImageDifference. Calls can set the image to compare against and read back
 * that image and two error values. Every call first downcasts m_instance and rejects IntPtr.Zero,
 * then forwards to Module1. Getters either return the native double directly or wrap a returned
 * pointer in a fresh managed object. Construction and disposal follow the same pattern as the
 * other wrappers here.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageDifference : vtkThreadedImageAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageDifference_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageDifference NewInstance()
    {
      IntPtr native = Module1.vtkImageDifference_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDifference(Module1.vtkImageDifference_NewInstance(native), false);
    }
    
    public static new vtkImageDifference SafeDownCast(vtkObject o)
    {
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageDifference(Module1.vtkImageDifference_SafeDownCast(obj), false);
    }
    
    public void SetImage(vtkDataObject image)
    {
      // The argument is checked before this object. A zero pointer from the image throws even when
      // m_instance is fine, and a null image throws NullReferenceException on this line.
      IntPtr pointer = Module1.vtkDataObject_SafeDownCast(((vtkObjectBase)image).GetNativePointer());
      if (pointer == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr downcast = Module1.vtkImageDifference_SafeDownCast(m_instance);
      if (downcast == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The native setter is reached only after both pointers were found nonzero.
      Module1.vtkImageDifference_SetImage(downcast, pointer);
    }
    
    public vtkImageData GetImage()
    {
      IntPtr native = Module1.vtkImageDifference_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Each call wraps the returned pointer in a new vtkImageData with bConst false. Two calls
      // therefore give two separate managed objects, and the result is never null.
      return new vtkImageData(Module1.vtkImageDifference_GetImage(native), false);
    }
    
    public double GetError()
    {
      IntPtr native = Module1.vtkImageDifference_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Nothing is cached on the managed side, so every call goes to native code.
      return Module1.vtkImageDifference_GetError(native);
    }
    
    public double GetThresholdedError()
    {
      IntPtr native = Module1.vtkImageDifference_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Reached through its own native entry point; the managed side does not relate this value to
      // GetError.
      return Module1.vtkImageDifference_GetThresholdedError(native);
    }
    
    public vtkImageDifference() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageDifference_New());
          // This flag is set only once the native object is attached. Any exception before that
          // makes the finally block call Dispose(true).
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageDifference([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    public vtkImageDifference(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The try body is empty. The finally block makes base.Dispose run, and the return stops the
      // call from reaching the second base.Dispose below.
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
