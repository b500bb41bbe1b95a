/*
 * Exposes a native biquadratic quad cell to managed code with the same wrapper pattern as the
 * other cell classes. Module1.zs turns m_instance or a downcast argument into the pointer that
 * each call uses, and a zero pointer raises ApplicationException. Results are wrapped in new
 * managed objects with bConst set to false. The parameterless constructor stores the pointer from
 * Module1.zz, and disposal is passed to vtkNonLinearCell.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk;
  public  class vtkBiQuadraticQuad : vtkNonLinearCell
  {
    /// <summary>
    /// Because of the new modifier, a call through a vtkNonLinearCell or vtkCell reference reaches
    /// the base method, not this one. A zero string pointer becomes null.
    /// </summary>
    public unsafe new string  GetClassName()
    {
      global::vtkBiQuadraticQuad * self;
      IntPtr result;
      sbyte * ret;
      self = Module1.zs((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.vo((global::vtkObjectBase *) self);
      result = new IntPtr(ret);
      return Marshal . PtrToStringAnsi(result);
    }
    public unsafe new vtkBiQuadraticQuad  NewInstance()
    {
      global::vtkBiQuadraticQuad * self;
      IntPtr result;
      global::vtkBiQuadraticQuad * ret;
      self = Module1.zs((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The pointer from Module1.zt is wrapped directly, and a new managed object is made on every
      // call.
      ret = Module1.zt(self);
      result = new IntPtr(ret);
      return new vtkBiQuadraticQuad(result, false);
    }
    public static unsafe vtkBiQuadraticQuad  SafeDownCast(vtkObject  o)
    {
      global::vtkObject * vtkObject_o;
      IntPtr nativePointer;
      global::vtkBiQuadraticQuad * ret;
      IntPtr result;
      // o is first checked with Module1.wj; only if that gives a nonzero pointer is the same
      // native object passed to Module1.zs.
      nativePointer = ((vtkObjectBase) o) . GetNativePointer();
      vtkObject_o = Module1.wj
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkObject_o))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.zs((global::vtkObjectBase *) vtkObject_o);
      result = new IntPtr(ret);
      return new vtkBiQuadraticQuad(result, false);
    }
    public unsafe vtkBiQuadraticQuad() :
      base(false)
    {
      // If Module1.zz or SetNativePointer throws, flag is still false, so the finally block
      // disposes the base part before the exception propagates.
      bool flag = false;
      try
      {
        IntPtr ptr = new IntPtr((void *) Module1.zz());
        SetNativePointer(ptr);
        flag = true;
      }
      finally
      {
        if (!flag)
          base.Dispose(true);
      }
    }
    public vtkBiQuadraticQuad([MarshalAs (UnmanagedType . U1)] bool donothing) : base(donothing)
    {
    }
    public vtkBiQuadraticQuad(IntPtr native, [MarshalAs (UnmanagedType . U1)] bool bConst) :
      base(native, bConst)
    {
    }
    protected override void  Dispose([MarshalAs (UnmanagedType . U1)] bool disposing)
    {
      // The return inside try does not skip the finally, so the disposing path calls
      // base.Dispose(true) exactly once and never reaches base.Dispose(false).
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
