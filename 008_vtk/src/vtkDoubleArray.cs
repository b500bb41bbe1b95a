/*
 * Wraps a native double-valued array in a managed class that keeps its address in m_instance. Each
 * method converts that address with Module1.adr, throws ApplicationException on zero, and then
 * passes the converted pointer and any plain int or double arguments to one Module1 function.
 * Numeric results are returned as they come back; object results are wrapped in new vtkDoubleArray
 * instances. The parameterless constructor gets its native object from Module1.ahj and disposes
 * the base if setup throws.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;

namespace vtk
{
  public class vtkDoubleArray : vtkDataArray
  {
    public unsafe string GetClassName()
    {
      global::vtkDoubleArray* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      // The same Module1.adr conversion starts every instance method here; a zero result means the
      // held object could not be treated as this type, so the call fails before any native work is
      // done.
      native = Module1.adr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.wg((global::vtkObjectBase*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    public unsafe vtkDoubleArray NewInstance()
    {
      global::vtkDoubleArray* native;
      IntPtr q0;
      global::vtkDoubleArray* ret;
      IntPtr __ret;
      vtkDoubleArray __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.adr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.agy((global::vtkDoubleArray*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkDoubleArray(__ret, false);
      return __result0;
    }

    public static unsafe vtkDoubleArray SafeDownCast(vtkObject o)
    {
      global::vtkObject* __arg0;
      global::vtkObject* __ptr0 = (global::vtkObject*)IntPtr.Zero;
      global::vtkDoubleArray* ret;
      IntPtr __ret;
      vtkDoubleArray __result0;
      __ptr0 = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      if ((IntPtr)__ptr0 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = (global::vtkObject*)__ptr0;
      ret = Module1.adr((global::vtkObjectBase*)__arg0);
      __ret = new IntPtr(ret);
      __result0 = new vtkDoubleArray(__ret, false);
      return __result0;
    }

    /// <summary>
    /// id goes to Module1.ahd unchanged; no bounds check is made on the managed side, so any range
    /// rule is whatever the native call enforces.
    /// </summary>
    public unsafe double GetValue(int id)
    {
      global::vtkDoubleArray* native;
      int __arg0;
      double __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.adr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = id;
      __ret = Module1.ahd((global::vtkDoubleArray*)native, __arg0);
      return __ret;
    }

    /// <summary>
    /// id and value are passed through unchanged, in that order, to Module1.ahe.
    /// </summary>
    public unsafe void SetValue(int id, double value)
    {
      global::vtkDoubleArray* native;
      int __arg0;
      double __arg1;
      IntPtr _selfPtr = m_instance;
      native = Module1.adr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = id;
      __arg1 = value;
      Module1.ahe((global::vtkDoubleArray*)native, __arg0, __arg1);
    }

    /// <summary>
    /// number is passed straight to Module1.ahf, with no check for zero or negative values.
    /// </summary>
    public unsafe void SetNumberOfValues(int number)
    {
      global::vtkDoubleArray* native;
      int __arg0;
      IntPtr _selfPtr = m_instance;
      native = Module1.adr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = number;
      Module1.ahf((global::vtkDoubleArray*)native, __arg0);
    }

    /// <summary>
    /// Same argument order as SetValue (index first, then value), but the call goes to Module1.ahg
    /// instead of Module1.ahe.
    /// </summary>
    public unsafe void InsertValue(int id, double f)
    {
      global::vtkDoubleArray* native;
      int __arg0;
      double __arg1;
      IntPtr _selfPtr = m_instance;
      native = Module1.adr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = id;
      __arg1 = f;
      Module1.ahg((global::vtkDoubleArray*)native, __arg0, __arg1);
    }

    /// <summary>
    /// Passes only the value; the int that Module1.ahh returns is handed back unchanged to the
    /// caller.
    /// </summary>
    public unsafe int InsertNextValue(double f)
    {
      global::vtkDoubleArray* native;
      double __arg0;
      int __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.adr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = f;
      __ret = Module1.ahh((global::vtkDoubleArray*)native, __arg0);
      return __ret;
    }

    /// <summary>
    /// The flag is set last, so any exception from Module1.ahj or SetNativePointer causes
    /// base.Dispose(true) in the finally block before the exception leaves the constructor.
    /// </summary>
    public unsafe vtkDoubleArray() : base(false)
    {
      bool __dispose = false;
      try
      {
        global::vtkDoubleArray* ret;
        IntPtr q0;
        IntPtr __ret;
        ret = Module1.ahj();
        q0 = new IntPtr(ret);
        __ret = q0;
        SetNativePointer(__ret);
        __dispose = true;
      }
      finally
      {
        if (!__dispose) base.Dispose(true);
      }
    }

    public vtkDoubleArray(bool donothing) : base(donothing)
    {
    }

    public vtkDoubleArray(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void __dummyvtkDoubleArray()
    {
    }

    /// <summary>
    /// The dummy call has an empty body; placing base.Dispose(true) in finally means it runs even
    /// if that call were to throw.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          __dummyvtkDoubleArray();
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
