/*
 * Wraps a native Fourier-filter subclass named vtkImageRFFT; on the managed side it offers only
 * creation, class lookup, downcasting and disposal. Each public instance method downcasts the held
 * pointer to this native class, throws ApplicationException on zero, and then forwards to Module1.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageRFFT : vtkImageFourierFilter
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageRFFT* tmp_ptr_s = Module1.vtkImageRFFT_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    /// <summary>
    /// Returns a separate wrapper with bConst false around a new native object of the same class,
    /// made by the native NewInstance.
    /// </summary>
    public unsafe vtkImageRFFT NewInstance()
    {
      global::vtkImageRFFT* tmp_ptr_s = Module1.vtkImageRFFT_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRFFT_NewInstance(tmp_ptr_s);
      return new vtkImageRFFT(p, false);
    }
    
    /// <summary>
    /// The cast to vtkObject is checked and throws on zero; its result is then cast to this class
    /// and wrapped.
    /// </summary>
    public static new unsafe vtkImageRFFT SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRFFT_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageRFFT(p, false);
    }
    
    /// <summary>
    /// created becomes true only after the pointer is stored, so a throw during creation makes the
    /// finally block run base.Dispose(true) first.
    /// </summary>
    public unsafe vtkImageRFFT()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageRFFT_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageRFFT(bool donothing) : base(donothing) {
    }
    public vtkImageRFFT(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// The empty try only guarantees that base.Dispose(true) runs; this class adds no cleanup.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(false);
      }
    }
  }
}
