/*
 * Wraps a native RGB-to-HSI image filter built on the threaded image algorithm wrapper; on the
 * managed side it has only creation, class lookup, downcasting and disposal. Each public instance
 * method downcasts the held pointer to this native class, throws ApplicationException on zero, and
 * then calls its Module1 function.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageRGBToHSI : vtkThreadedImageAlgorithm
  {
    /// <summary>
    /// The downcast runs before the name lookup, so a pointer of another class throws; the native
    /// ANSI name is copied into a managed string.
    /// </summary>
    public  unsafe string GetClassName()
    {
      global::vtkImageRGBToHSI* tmp_ptr_s = Module1.vtkImageRGBToHSI_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    public unsafe vtkImageRGBToHSI NewInstance()
    {
      global::vtkImageRGBToHSI* tmp_ptr_s = Module1.vtkImageRGBToHSI_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRGBToHSI_NewInstance(tmp_ptr_s);
      return new vtkImageRGBToHSI(p, false);
    }
    
    /// <summary>
    /// o's pointer must pass the vtkObject cast, or ApplicationException is thrown; the cast to
    /// this class is then wrapped with bConst false.
    /// </summary>
    public static new unsafe vtkImageRGBToHSI SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRGBToHSI_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageRGBToHSI(p, false);
    }
    
    /// <summary>
    /// If native creation or SetNativePointer throws, created stays false and the finally block
    /// disposes the base part before the exception propagates.
    /// </summary>
    public unsafe vtkImageRGBToHSI()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageRGBToHSI_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageRGBToHSI(bool donothing) : base(donothing) {
    }
    public vtkImageRGBToHSI(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// No cleanup of its own; both branches simply forward to base.Dispose.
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
