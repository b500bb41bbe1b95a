/*
 * Wraps the native vtkImageEuclideanDistance, which derives from vtkImageDecomposeFilter. Besides
 * the shared class-name, new-instance and downcast helpers, it exposes two methods that each
 * select an algorithm through its own native call. Every instance call downcasts m_instance,
 * throws ApplicationException on IntPtr.Zero, and only then reaches Module1. Construction and
 * disposal match the other wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageEuclideanDistance : vtkImageDecomposeFilter
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageEuclideanDistance_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageEuclideanDistance NewInstance()
    {
      IntPtr native = Module1.vtkImageEuclideanDistance_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageEuclideanDistance(Module1.vtkImageEuclideanDistance_NewInstance(native), false);
    }
    
    public static new vtkImageEuclideanDistance SafeDownCast(vtkObject o)
    {
      // A null o throws NullReferenceException here. A zero generic downcast throws
      // ApplicationException.
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageEuclideanDistance(Module1.vtkImageEuclideanDistance_SafeDownCast(obj), false);
    }
    
    public void SetAlgorithmToSaito()
    {
      IntPtr native = Module1.vtkImageEuclideanDistance_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Takes no argument. Choosing between the two algorithms depends only on which setter is
      // called, and the last call made is the one passed to native code.
      Module1.vtkImageEuclideanDistance_SetAlgorithmToSaito(native);
    }
    
    public void SetAlgorithmToSaitoCached()
    {
      IntPtr native = Module1.vtkImageEuclideanDistance_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Same check-then-call shape as SetAlgorithmToSaito, through a separate native entry point.
      Module1.vtkImageEuclideanDistance_SetAlgorithmToSaitoCached(native);
    }
    
    public vtkImageEuclideanDistance() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageEuclideanDistance_New());
          // If New or SetNativePointer throws, this line is skipped and the finally block calls
          // Dispose(true) before the exception leaves the constructor.
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageEuclideanDistance([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    /// <summary>
    /// Passes an existing native pointer and bConst to the base class unchanged. No downcast or
    /// zero check happens here.
    /// </summary>
    public vtkImageEuclideanDistance(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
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
