/*
 * Exposes a native contour line interpolator and is the managed base of
 * vtkBezierContourLineInterpolator. Its methods resolve the handle with Module1.ro and throw
 * ApplicationException on zero. vtkContourRepresentation.SetLineInterpolator resolves its argument
 * with the same ro routine.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkContourLineInterpolator : vtkObject
  {
    public new unsafe string GetClassName()
    {
      global::vtkContourLineInterpolator* self;
      IntPtr namePtr;
      sbyte* name;
      self = Module1.ro((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      name = Module1.jt((global::vtkObjectBase*)(void*)self);
      namePtr = new IntPtr((void*)name);
      return Marshal.PtrToStringAnsi(namePtr);
    }

    public new unsafe vtkContourLineInterpolator NewInstance()
    {
      global::vtkContourLineInterpolator* self;
      IntPtr resultPtr;
      global::vtkContourLineInterpolator* result;
      self = Module1.ro((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.rp(self);
      resultPtr = new IntPtr((void*)result);
      return new vtkContourLineInterpolator(resultPtr, false);
    }

    /// <summary>
    /// Creates the native object through jr. If jr or SetNativePointer throws, the finally block
    /// disposes the partly built wrapper.
    /// </summary>
    public unsafe vtkContourLineInterpolator()
      : base(false)
    {
      IntPtr native;
      bool succeeded = false;
      try
      {
        native = new IntPtr((void*)Module1.jr());
        base.SetNativePointer(native);
        succeeded = true;
      }
      finally
      {
        if (!succeeded)
          base.Dispose(true);
      }
    }

    public vtkContourLineInterpolator([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    public vtkContourLineInterpolator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    /// <summary>
    /// Has no body, so disposing releases nothing here beyond what the base Dispose does.
    /// </summary>
    void ReleaseManaged()
    {
    }

    /// <summary>
    /// ReleaseManaged runs inside try so that base.Dispose(true) still runs if it throws. When
    /// disposing is false, the hook is skipped and only base.Dispose(false) runs.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
        try
        {
          ReleaseManaged();
        }
        finally
        {
          base.Dispose(true);
        }
      else
        base.Dispose(false);
    }
  }
}
