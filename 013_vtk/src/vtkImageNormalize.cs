/*
 * Wraps a native normalize image filter that, on the managed side, offers only creation, class
 * lookup, downcasting and disposal. Each public instance method downcasts the held pointer to this
 * native class again, throws ApplicationException on zero, and then calls its Module1 function.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageNormalize : vtkThreadedImageAlgorithm
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageNormalize* tmp_ptr_s = Module1.vtkImageNormalize_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    /// <summary>
    /// Returns a separate wrapper, built with bConst false, around the object that the native side
    /// creates as a new instance of the same class; this wrapper is left unchanged.
    /// </summary>
    public unsafe vtkImageNormalize NewInstance()
    {
      global::vtkImageNormalize* tmp_ptr_s = Module1.vtkImageNormalize_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageNormalize_NewInstance(tmp_ptr_s);
      return new vtkImageNormalize(p, false);
    }
    
    public static new unsafe vtkImageNormalize SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageNormalize_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageNormalize(p, false);
    }
    
    /// <summary>
    /// If native creation or SetNativePointer throws, created stays false and base.Dispose(true)
    /// runs before the exception propagates.
    /// </summary>
    public unsafe vtkImageNormalize()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageNormalize_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageNormalize(bool donothing) : base(donothing) {
    }
    public vtkImageNormalize(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// The try block is empty, so disposing adds nothing beyond base.Dispose, which runs in either
    /// branch.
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
