/*
 * Wraps a native RGB-to-HSV image filter built on the threaded image algorithm wrapper; on the
 * managed side it has only creation, class lookup, downcasting and disposal. Each public instance
 * method downcasts the held pointer to this native class, throws ApplicationException on zero, and
 * then calls its Module1 function.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageRGBToHSV : vtkThreadedImageAlgorithm
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageRGBToHSV* tmp_ptr_s = Module1.vtkImageRGBToHSV_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    /// <summary>
    /// Wraps the native NewInstance result in a separate managed object with bConst false; this
    /// wrapper keeps its own native object.
    /// </summary>
    public unsafe vtkImageRGBToHSV NewInstance()
    {
      global::vtkImageRGBToHSV* tmp_ptr_s = Module1.vtkImageRGBToHSV_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRGBToHSV_NewInstance(tmp_ptr_s);
      return new vtkImageRGBToHSV(p, false);
    }
    
    /// <summary>
    /// Two casts run in order: the checked vtkObject cast throws on zero, then the cast to this
    /// class is wrapped.
    /// </summary>
    public static new unsafe vtkImageRGBToHSV SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRGBToHSV_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageRGBToHSV(p, false);
    }
    
    /// <summary>
    /// created is set only after the pointer is stored, so a throw during creation runs
    /// base.Dispose(true) in finally and still propagates.
    /// </summary>
    public unsafe vtkImageRGBToHSV()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageRGBToHSV_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageRGBToHSV(bool donothing) : base(donothing) {
    }
    public vtkImageRGBToHSV(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// The empty try only places base.Dispose(true) in a finally block; this class adds no cleanup.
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
