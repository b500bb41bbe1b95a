/*
 * Gives managed callers access to a native attribute error-metric object. Each instance method
 * passes m_instance through Module1.zn and throws ApplicationException if that yields a zero
 * pointer. It then hands the pointer and any arguments to one other Module1 call. NewInstance and
 * SafeDownCast wrap the native pointer they get in a new managed object with bConst set to false.
 * The parameterless constructor stores the pointer from Module1.zp with SetNativePointer, and
 * Dispose leaves all cleanup to the base class.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk;
  public  class vtkAttributesErrorMetric : vtkGenericSubdivisionErrorMetric
  {
    /// <summary>
    /// Because of the new modifier, this method runs only through a vtkAttributesErrorMetric-typed
    /// reference; a base-typed reference reaches the inherited GetClassName.
    /// Marshal.PtrToStringAnsi reads the returned pointer as a null-terminated ANSI string and
    /// gives null if the pointer is zero.
    /// </summary>
    public unsafe new string  GetClassName()
    {
      global::vtkAttributesErrorMetric * self;
      IntPtr result;
      sbyte * ret;
      self = Module1.zn((global::vtkObjectBase *) m_instance . ToPointer());
      // The check runs before any other native call, so a zero pointer ends the method here and is
      // never passed on to Module1.vo.
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.vo((global::vtkObjectBase *) self);
      result = new IntPtr(ret);
      return Marshal . PtrToStringAnsi(result);
    }
    public unsafe new vtkAttributesErrorMetric  NewInstance()
    {
      global::vtkAttributesErrorMetric * self;
      IntPtr result;
      global::vtkAttributesErrorMetric * ret;
      self = Module1.zn((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.zo(self);
      result = new IntPtr(ret);
      // Each call builds a separate managed wrapper around the returned pointer, so two calls
      // never share a wrapper object.
      return new vtkAttributesErrorMetric(result, false);
    }
    public static unsafe vtkAttributesErrorMetric  SafeDownCast(vtkObject  o)
    {
      global::vtkObject * vtkObject_o;
      IntPtr nativePointer;
      global::vtkAttributesErrorMetric * ret;
      IntPtr result;
      nativePointer = ((vtkObjectBase) o) . GetNativePointer();
      vtkObject_o = Module1.wj
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      // A zero result from Module1.wj throws before Module1.zn is reached.
      if (!(0 != (nint) vtkObject_o))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.zn((global::vtkObjectBase *) vtkObject_o);
      result = new IntPtr(ret);
      return new vtkAttributesErrorMetric(result, false);
    }
    public unsafe  void SetAbsoluteAttributeTolerance(double  value)
    {
      global::vtkAttributesErrorMetric * self;
      self = Module1.zn((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The wrapper passes value through unchanged and checks no range, so a negative value or NaN
      // reaches the native call as given.
      Module1.zq(self, value);
    }
    public unsafe  void SetAttributeTolerance(double  value)
    {
      global::vtkAttributesErrorMetric * self;
      self = Module1.zn((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.zr(self, value);
    }
    public unsafe vtkAttributesErrorMetric() :
      base(false)
    {
      // flag turns true only after SetNativePointer returns. If Module1.zp or SetNativePointer
      // throws, the finally block sees false and runs base.Dispose(true) before the exception
      // leaves the constructor.
      bool flag = false;
      try
      {
        IntPtr ptr = new IntPtr((void *) Module1.zp());
        SetNativePointer(ptr);
        flag = true;
      }
      finally
      {
        if (!flag)
          base.Dispose(true);
      }
    }
    public vtkAttributesErrorMetric([MarshalAs (UnmanagedType . U1)] bool donothing) : base(donothing)
    {
    }
    public vtkAttributesErrorMetric(IntPtr native, [MarshalAs (UnmanagedType . U1)] bool bConst) :
      base(native, bConst)
    {
    }
    protected override void  Dispose([MarshalAs (UnmanagedType . U1)] bool disposing)
    {
      // When disposing is true, the finally block still runs after the return, so
      // base.Dispose(true) runs once and the base.Dispose(false) line is skipped. When disposing
      // is false, only base.Dispose(false) runs.
      if (disposing)
      {
        try
        {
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
