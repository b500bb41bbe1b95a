/*
 * Gives managed code a vtkCell subclass for nonlinear cells and serves as the base for
 * vtkBiQuadraticQuad. GetClassName and NewInstance resolve m_instance through Module1.blm, throw
 * ApplicationException on a zero pointer, and then call Module1.vo or Module1.bln. The
 * parameterless constructor stores the pointer from Module1.vm, and Dispose runs ReleaseManaged
 * and then the base cleanup.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk;
  public  class vtkNonLinearCell : vtkCell
  {
    /// <summary>
    /// With new, a vtkCell-typed reference calls the base method instead. A zero string pointer
    /// gives null.
    /// </summary>
    public unsafe new string  GetClassName()
    {
      global::vtkNonLinearCell * self;
      IntPtr result;
      sbyte * ret;
      self = Module1.blm((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.vo((global::vtkObjectBase *) self);
      result = new IntPtr(ret);
      return Marshal . PtrToStringAnsi(result);
    }
    public unsafe new vtkNonLinearCell  NewInstance()
    {
      global::vtkNonLinearCell * self;
      IntPtr result;
      global::vtkNonLinearCell * ret;
      self = Module1.blm((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.bln(self);
      result = new IntPtr(ret);
      // A new wrapper with bConst false is made on each call.
      return new vtkNonLinearCell(result, false);
    }
    public unsafe vtkNonLinearCell() :
      base(false)
    {
      // flag is set only after SetNativePointer succeeds; otherwise the finally block disposes the
      // base part before the exception escapes.
      bool flag = false;
      try
      {
        IntPtr ptr = new IntPtr((void *) Module1.vm());
        SetNativePointer(ptr);
        flag = true;
      }
      finally
      {
        if (!flag)
          base.Dispose(true);
      }
    }
    public vtkNonLinearCell([MarshalAs (UnmanagedType . U1)] bool donothing) : base(donothing)
    {
    }
    public vtkNonLinearCell(IntPtr native, [MarshalAs (UnmanagedType . U1)] bool bConst) :
      base(native, bConst)
    {
    }
    void ReleaseManaged()
    {
    }
    protected override void  Dispose([MarshalAs (UnmanagedType . U1)] bool disposing)
    {
      // When disposing is true, ReleaseManaged runs and the finally block still calls
      // base.Dispose(true) after the return. When it is false, only base.Dispose(false) runs.
      if (disposing)
      {
        try
        {
          ReleaseManaged();
          return;
        }
        finally
        {
          base.Dispose(true);
        }
      }
      base.Dispose(false);
    }
  }
}
