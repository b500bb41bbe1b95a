/*
 * Gives managed code a handle on a native non-maximum-suppression image filter, calling the native
 * library through Module1 bridge functions. Each public instance method first downcasts the held
 * native pointer to this native class and throws ApplicationException if the result is zero, so no
 * bridge call receives a null filter. The filter takes two images, and separate setters route them
 * into a magnitude slot and a vector slot of the same native object. The constructor creates the
 * native object, and disposal is left to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkImageNonMaximumSuppression : vtkThreadedImageAlgorithm
  {
    /// <summary>
    /// The checked downcast runs first, so a held pointer of another class throws rather than being
    /// named; Marshal.PtrToStringAnsi then copies the native ANSI name into a managed string.
    /// </summary>
    public  unsafe string GetClassName()
    {
      global::vtkImageNonMaximumSuppression* tmp_ptr_s = Module1.vtkImageNonMaximumSuppression_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*) (tmp_ptr_s));
      return Marshal.PtrToStringAnsi(p);
    }
    
    public unsafe vtkImageNonMaximumSuppression NewInstance()
    {
      global::vtkImageNonMaximumSuppression* tmp_ptr_s = Module1.vtkImageNonMaximumSuppression_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageNonMaximumSuppression_NewInstance(tmp_ptr_s);
      return new vtkImageNonMaximumSuppression(p, false);
    }
    
    /// <summary>
    /// The pointer must first pass as a vtkObject, or ApplicationException is thrown; the result of
    /// the cast to this class is then wrapped in a new managed object with bConst false. A null o
    /// throws NullReferenceException at GetNativePointer.
    /// </summary>
    public static new unsafe vtkImageNonMaximumSuppression SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp_ptr_s = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p = (IntPtr) Module1.vtkImageNonMaximumSuppression_SafeDownCast((global::vtkObjectBase*) tmp_ptr_s);
      return new vtkImageNonMaximumSuppression(p, false);
    }
    
    /// <summary>
    /// The input is checked before the filter itself, so a bad input throws first; the native
    /// setter runs only when both downcasts succeed, which leaves the filter unchanged on failure.
    /// </summary>
    public unsafe void SetMagnitudeInput(vtkImageData input)
    {
      global::vtkImageData* tmp_ptr_s = Module1.vtkImageData_SafeDownCast((global::vtkObjectBase*) (input.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkImageNonMaximumSuppression* tmp_ptr_s_1 = Module1.vtkImageNonMaximumSuppression_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s_1 == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageNonMaximumSuppression_SetMagnitudeInput(tmp_ptr_s_1, tmp_ptr_s);
    }
    
    /// <summary>
    /// Same checks in the same order as SetMagnitudeInput, but the image fills the vector slot.
    /// </summary>
    public unsafe void SetVectorInput(vtkImageData input)
    {
      global::vtkImageData* tmp_ptr_s = Module1.vtkImageData_SafeDownCast((global::vtkObjectBase*) (input.GetNativePointer().ToPointer()));
      if ((IntPtr) tmp_ptr_s == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkImageNonMaximumSuppression* tmp_ptr_s_1 = Module1.vtkImageNonMaximumSuppression_SafeDownCast((global::vtkObjectBase*) (this.m_instance.ToPointer()));
      if ((IntPtr) tmp_ptr_s_1 == IntPtr.Zero)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageNonMaximumSuppression_SetVectorInput(tmp_ptr_s_1, tmp_ptr_s);
    }
    
    /// <summary>
    /// The created flag becomes true only after SetNativePointer returns, so if native creation or
    /// storing the pointer throws, the finally block runs base.Dispose(true) and the exception
    /// still reaches the caller.
    /// </summary>
    public unsafe vtkImageNonMaximumSuppression()
        : base(false) {
      bool created = false;
      try {
        this.SetNativePointer(new IntPtr(Module1.vtkImageNonMaximumSuppression_new()));
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose(true);
        }
      }
    }
    public vtkImageNonMaximumSuppression(bool donothing) : base(donothing) {
    }
    public vtkImageNonMaximumSuppression(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    /// <summary>
    /// Adds no cleanup of its own: the empty try only places base.Dispose(true) in a finally block,
    /// and the disposing-false path goes straight to base.Dispose(false).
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
