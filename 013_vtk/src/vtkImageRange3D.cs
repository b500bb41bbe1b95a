/*
 * Wraps a native 3D range filter built on the spatial image algorithm wrapper, and passes a
 * three-axis kernel size to it through Module1. Each public instance method downcasts the held
 * pointer to this native class, throws ApplicationException on zero, and then calls its Module1
 * function. The kernel size lives only in the native object, and this wrapper offers no getter for
 * it.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageRange3D : vtkImageSpatialAlgorithm
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageRange3D* tmp_ptr_s = Module1.vtkImageRange3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    public unsafe vtkImageRange3D NewInstance()
    {
      global::vtkImageRange3D* tmp_ptr_s = Module1.vtkImageRange3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRange3D_NewInstance(tmp_ptr_s);
      return new vtkImageRange3D(p, false);
    }
    
    /// <summary>
    /// o's pointer must first pass as a vtkObject, or ApplicationException is thrown; the cast to
    /// this class is then wrapped in a new managed object with bConst false.
    /// </summary>
    public static new unsafe vtkImageRange3D SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageRange3D_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageRange3D(p, false);
    }
    
    /// <summary>
    /// The sizes are passed unchanged in argument order, one per axis, with no range check here;
    /// for example, (5, 5, 1) reaches native code exactly as given.
    /// </summary>
    public unsafe void SetKernelSize(int size0, int size1, int size2)
    {
      global::vtkImageRange3D* tmp_ptr_s = Module1.vtkImageRange3D_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageRange3D_SetKernelSize(tmp_ptr_s, size0, size1, size2);
    }
    
    /// <summary>
    /// A throw from native creation or SetNativePointer leaves created false, so base.Dispose(true)
    /// runs before the exception propagates.
    /// </summary>
    public unsafe vtkImageRange3D()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageRange3D_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageRange3D(bool donothing) : base(donothing) {
    }
    public vtkImageRange3D(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// The empty try adds nothing; both branches only forward to base.Dispose.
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
