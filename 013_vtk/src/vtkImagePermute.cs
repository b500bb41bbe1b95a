/*
 * Wraps a native permute filter whose managed base is the reslice wrapper; the only member it adds
 * is a setter for the three filtered axes. Each public instance method checks that the held
 * pointer downcasts to this native class, throws ApplicationException otherwise, and then calls
 * the matching Module1 function.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImagePermute : vtkImageReslice
  {
    public  unsafe string GetClassName()
    {
      global::vtkImagePermute* tmp_ptr_s = Module1.vtkImagePermute_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    public unsafe vtkImagePermute NewInstance()
    {
      global::vtkImagePermute* tmp_ptr_s = Module1.vtkImagePermute_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImagePermute_NewInstance(tmp_ptr_s);
      return new vtkImagePermute(p, false);
    }
    
    /// <summary>
    /// o's pointer is first validated as a vtkObject, with ApplicationException on zero; the cast
    /// to this class is then wrapped in a new managed object with bConst false.
    /// </summary>
    public static new unsafe vtkImagePermute SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImagePermute_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImagePermute(p, false);
    }
    
    /// <summary>
    /// x, y and z are passed in that order straight to the native setter without any check here;
    /// for example, (2, 1, 0) reaches native code as exactly those three integers.
    /// </summary>
    public unsafe void SetFilteredAxes(int x, int y, int z)
    {
      global::vtkImagePermute* tmp_ptr_s = Module1.vtkImagePermute_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImagePermute_SetFilteredAxes(tmp_ptr_s, x, y, z);
    }
    
    /// <summary>
    /// A failure in native creation or in SetNativePointer leaves created false, so
    /// base.Dispose(true) runs in finally before the exception propagates.
    /// </summary>
    public unsafe vtkImagePermute()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImagePermute_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImagePermute(bool donothing) : base(donothing) {
    }
    public vtkImagePermute(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// The empty try only ensures that base.Dispose(true) runs; the false branch passes straight to
    /// the base.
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
