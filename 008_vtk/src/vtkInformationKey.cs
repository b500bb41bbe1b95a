/*
 * Wraps a native key object that derives from vtkObjectBase and keeps its address in m_instance.
 * Every instance method converts m_instance with Module1.anr, throws ApplicationException on zero,
 * and calls one more Module1 function. Three methods return text: GetClassName, GetName and
 * GetLocation each copy a native ANSI string into a managed string. NewInstance wraps a new native
 * address instead.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;

namespace vtk
{
  /// <summary>
  /// Base wrapper for the two key classes above, which add their own conversions but reuse this
  /// constructor and Dispose chain.
  /// </summary>
  public class vtkInformationKey : vtkObjectBase
  {
    public unsafe string GetClassName()
    {
      global::vtkInformationKey* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.anr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.wg((global::vtkObjectBase*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    public unsafe vtkInformationKey NewInstance()
    {
      global::vtkInformationKey* native;
      IntPtr q0;
      global::vtkInformationKey* ret;
      IntPtr __ret;
      vtkInformationKey __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.anr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.aqj((global::vtkInformationKey*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkInformationKey(__ret, false);
      return __result0;
    }

    /// <summary>
    /// Uses the same conversion as GetClassName but reads its text from Module1.aqk; a zero pointer
    /// there gives null from Marshal.PtrToStringAnsi.
    /// </summary>
    public unsafe string GetName()
    {
      global::vtkInformationKey* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.anr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.aqk((global::vtkInformationKey*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    /// <summary>
    /// Same shape as GetName with Module1.aql as the source, so the two strings are fetched
    /// independently and each call copies afresh.
    /// </summary>
    public unsafe string GetLocation()
    {
      global::vtkInformationKey* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.anr((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.aql((global::vtkInformationKey*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    /// <summary>
    /// The result of Module1.aoz is cast to this class's native type and stored. A throw from
    /// SetNativePointer leaves __dispose false, so base.Dispose(true) runs in finally.
    /// </summary>
    public unsafe vtkInformationKey() : base(false)
    {
      bool __dispose = false;
      try
      {
        global::vtkInformationKey* ret;
        IntPtr q0;
        IntPtr __ret;
        ret = (global::vtkInformationKey*)Module1.aoz();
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

    public vtkInformationKey(bool donothing) : base(donothing)
    {
    }

    public vtkInformationKey(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void __dummyvtkInformationKey()
    {
    }

    /// <summary>
    /// The disposing branch calls base.Dispose(true) from finally, so it runs even if the dummy
    /// call throws; the other branch passes false.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          __dummyvtkInformationKey();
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
