/*
 * Wraps a native image filter named for RGB-to-index quantization; on the managed side it exposes
 * only creation, class lookup, downcasting and disposal. Each public instance method downcasts the
 * held pointer to this native class, throws ApplicationException on zero, and then calls its
 * Module1 function.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageQuantizeRGBToIndex : vtkImageAlgorithm
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageQuantizeRGBToIndex* tmp_ptr_s = Module1.vtkImageQuantizeRGBToIndex_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    /// <summary>
    /// Builds a new wrapper with bConst false around the native NewInstance result; the current
    /// wrapper and its native object are not changed.
    /// </summary>
    public unsafe vtkImageQuantizeRGBToIndex NewInstance()
    {
      global::vtkImageQuantizeRGBToIndex* tmp_ptr_s = Module1.vtkImageQuantizeRGBToIndex_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageQuantizeRGBToIndex_NewInstance(tmp_ptr_s);
      return new vtkImageQuantizeRGBToIndex(p, false);
    }
    
    /// <summary>
    /// The pointer of o must first pass as a vtkObject, otherwise ApplicationException is thrown;
    /// the cast to this class is then wrapped with bConst false.
    /// </summary>
    public static new unsafe vtkImageQuantizeRGBToIndex SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageQuantizeRGBToIndex_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageQuantizeRGBToIndex(p, false);
    }
    
    /// <summary>
    /// Disposes the base part in finally if native creation or SetNativePointer throws before
    /// created is set.
    /// </summary>
    public unsafe vtkImageQuantizeRGBToIndex()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageQuantizeRGBToIndex_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageQuantizeRGBToIndex(bool donothing) : base(donothing) {
    }
    public vtkImageQuantizeRGBToIndex(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// The try block is empty, so both branches only forward to base.Dispose.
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
