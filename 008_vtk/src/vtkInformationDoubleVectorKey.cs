/*
 * Wraps a native key object of this type around an address held in m_instance. Both instance
 * methods convert that address with Module1.anu and throw ApplicationException on zero.
 * GetClassName copies native ANSI text into a managed string, and NewInstance wraps the address
 * from Module1.ape in a new managed object. The parameterless constructor takes its native object
 * from Module1.aoz.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;

namespace vtk
{
  public class vtkInformationDoubleVectorKey : vtkInformationKey
  {
    public unsafe string GetClassName()
    {
      global::vtkInformationDoubleVectorKey* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      // A zero from Module1.anu throws before Module1.wg is called.
      native = Module1.anu((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.wg((global::vtkObjectBase*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    public unsafe vtkInformationDoubleVectorKey NewInstance()
    {
      global::vtkInformationDoubleVectorKey* native;
      IntPtr q0;
      global::vtkInformationDoubleVectorKey* ret;
      IntPtr __ret;
      vtkInformationDoubleVectorKey __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.anu((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.ape((global::vtkInformationDoubleVectorKey*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkInformationDoubleVectorKey(__ret, false);
      return __result0;
    }

    /// <summary>
    /// Module1.aoz's result is stored with SetNativePointer. If either step throws, __dispose is
    /// still false and the finally block calls base.Dispose(true).
    /// </summary>
    public unsafe vtkInformationDoubleVectorKey() : base(false)
    {
      bool __dispose = false;
      try
      {
        global::vtkInformationDoubleVectorKey* ret;
        IntPtr q0;
        IntPtr __ret;
        ret = Module1.aoz();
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

    public vtkInformationDoubleVectorKey(bool donothing) : base(donothing)
    {
    }

    public vtkInformationDoubleVectorKey(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void __dummyvtkInformationDoubleVectorKey()
    {
    }

    /// <summary>
    /// The finally block guarantees base.Dispose(true) after the empty dummy method when disposing
    /// is true; otherwise only base.Dispose(false) runs.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          __dummyvtkInformationDoubleVectorKey();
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
