/*
 * Wraps a native key object around the address held in m_instance. It follows the same pattern as
 * the sibling key wrappers: each method converts through Module1.anx, throws ApplicationException
 * on a zero result, then calls one further Module1 function. GetClassName returns a copied managed
 * string, and NewInstance returns a new wrapper around the address from Module1.app. Construction
 * and disposal go through the base class.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;

namespace vtk
{
  public class vtkInformationInformationVectorKey : vtkInformationKey
  {
    public unsafe string GetClassName()
    {
      global::vtkInformationInformationVectorKey* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      // Module1.anx is the conversion used by both instance methods in this class; zero means
      // failure and throws.
      native = Module1.anx((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.wg((global::vtkObjectBase*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    public unsafe vtkInformationInformationVectorKey NewInstance()
    {
      global::vtkInformationInformationVectorKey* native;
      IntPtr q0;
      global::vtkInformationInformationVectorKey* ret;
      IntPtr __ret;
      vtkInformationInformationVectorKey __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.anx((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.app((global::vtkInformationInformationVectorKey*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkInformationInformationVectorKey(__ret, false);
      return __result0;
    }

    /// <summary>
    /// The address from Module1.aoz is cast to this class's native pointer type before
    /// SetNativePointer stores it. If storing throws, the finally block disposes the base because
    /// __dispose is still false.
    /// </summary>
    public unsafe vtkInformationInformationVectorKey() : base(false)
    {
      bool __dispose = false;
      try
      {
        global::vtkInformationInformationVectorKey* ret;
        IntPtr q0;
        IntPtr __ret;
        ret = (global::vtkInformationInformationVectorKey*)Module1.aoz();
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

    public vtkInformationInformationVectorKey(bool donothing) : base(donothing)
    {
    }

    public vtkInformationInformationVectorKey(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void __dummyvtkInformationInformationVectorKey()
    {
    }

    /// <summary>
    /// base.Dispose(true) sits in finally so it runs after the empty dummy method; with disposing
    /// false, only base.Dispose(false) is called.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          __dummyvtkInformationInformationVectorKey();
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
