/*
 * Wraps a native 3D open/close image filter and passes its kernel size and its open and close
 * values to the native object through Module1. Every getter and setter first downcasts the held
 * pointer to this native class and throws ApplicationException on failure. Each value is therefore
 * read from or written to the native object itself, and the managed wrapper keeps no copy of any
 * of them. Creation, downcasting and disposal follow the same pattern as the other wrappers in
 * this namespace.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageOpenClose3D : vtkImageAlgorithm
  {
    /// <summary>
    /// A held pointer that is not of this native class throws at the downcast instead of returning
    /// a name; on success the native ANSI string is copied into a managed one.
    /// </summary>
    public  unsafe string GetClassName()
    {
      global::vtkImageOpenClose3D* tmp_ptr_s = Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    public unsafe vtkImageOpenClose3D NewInstance()
    {
      global::vtkImageOpenClose3D* tmp_ptr_s = Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageOpenClose3D_NewInstance(tmp_ptr_s);
      return new vtkImageOpenClose3D(p, false);
    }
    
    /// <summary>
    /// Two casts run in sequence: o's pointer must pass as a vtkObject, or ApplicationException is
    /// thrown, and the cast to this class is then wrapped with bConst false. The new modifier hides
    /// the base class's static method of the same name.
    /// </summary>
    public static new unsafe vtkImageOpenClose3D SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageOpenClose3D(p, false);
    }
    
    /// <summary>
    /// The three sizes go to the native filter unchanged, one per axis in argument order, with no
    /// range check on the managed side; for example, (3, 3, 1) reaches native code as exactly those
    /// integers.
    /// </summary>
    public unsafe void SetKernelSize(int size0, int size1, int size2)
    {
      global::vtkImageOpenClose3D* tmp_ptr_s = Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageOpenClose3D_SetKernelSize(tmp_ptr_s, size0, size1, size2);
    }
    
    /// <summary>
    /// The value is kept only in the native object, so GetOpenValue returns whatever native code
    /// holds at that moment, not a managed copy.
    /// </summary>
    public unsafe void SetOpenValue(double value)
    {
      global::vtkImageOpenClose3D* tmp_ptr_s = Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageOpenClose3D_SetOpenValue(tmp_ptr_s, value);
    }
    
    public unsafe double GetOpenValue()
    {
      global::vtkImageOpenClose3D* tmp_ptr_s = Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkImageOpenClose3D_GetOpenValue(tmp_ptr_s);
    }
    
    /// <summary>
    /// Counterpart of SetOpenValue for the close value, which the native object stores separately.
    /// </summary>
    public unsafe void SetCloseValue(double value)
    {
      global::vtkImageOpenClose3D* tmp_ptr_s = Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageOpenClose3D_SetCloseValue(tmp_ptr_s, value);
    }
    
    public unsafe double GetCloseValue()
    {
      global::vtkImageOpenClose3D* tmp_ptr_s = Module1.vtkImageOpenClose3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkImageOpenClose3D_GetCloseValue(tmp_ptr_s);
    }
    
    /// <summary>
    /// created turns true only after the pointer is stored; a throw before then makes the finally
    /// block dispose the base part first.
    /// </summary>
    public unsafe vtkImageOpenClose3D()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageOpenClose3D_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageOpenClose3D(bool donothing) : base(donothing) {
    }
    public vtkImageOpenClose3D(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// No cleanup of its own; the empty try only guarantees that base.Dispose(true) runs.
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
