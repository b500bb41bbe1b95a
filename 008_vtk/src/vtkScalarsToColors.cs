/*
 * Wraps a native scalar-to-colour mapper whose address lives in m_instance. Each method converts
 * that address with Module1.bij, throws ApplicationException on zero, and then calls one more
 * Module1 function. Scalar results are returned directly, GetColor copies a fixed three-element
 * block into a new array, and GetClassName copies native text. The parameterless constructor uses
 * Module1.we to create the native object.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;

namespace vtk
{
  /// <summary>
  /// Base class for vtkLookupTable, which inherits from it but converts with its own function
  /// instead of Module1.bij.
  /// </summary>
  public class vtkScalarsToColors : vtkObject
  {
    public unsafe string GetClassName()
    {
      global::vtkScalarsToColors* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.bij((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.wg((global::vtkObjectBase*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    public unsafe vtkScalarsToColors NewInstance()
    {
      global::vtkScalarsToColors* native;
      IntPtr q0;
      global::vtkScalarsToColors* ret;
      IntPtr __ret;
      vtkScalarsToColors __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.bij((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.bik((global::vtkScalarsToColors*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkScalarsToColors(__ret, false);
      return __result0;
    }

    /// <summary>
    /// Reads three doubles from the address returned for v, so that memory must hold at least three
    /// values. For example, a block holding 1.0, 0.0, 0.0 comes back as a new three-element array
    /// with those values.
    /// </summary>
    public unsafe double[] GetColor(double v)
    {
      global::vtkScalarsToColors* native;
      double __arg0;
      double* ret;
      uint index0;
      IntPtr _selfPtr = m_instance;
      native = Module1.bij((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = v;
      ret = Module1.bim((global::vtkScalarsToColors*)native, __arg0);
      // This array has three slots, where vtkLookupTable.GetTableValue copies four.
      var __result0 = new double[3];
      for (index0 = 0; index0 < 3; ++index0)
        __result0[index0] = ret[index0];
      return __result0;
    }

    /// <summary>
    /// x is forwarded as it is, and the double from Module1.bin is returned unchanged.
    /// </summary>
    public unsafe double GetLuminance(double x)
    {
      global::vtkScalarsToColors* native;
      double __arg0;
      double __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.bij((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = x;
      __ret = Module1.bin((global::vtkScalarsToColors*)native, __arg0);
      return __ret;
    }

    /// <summary>
    /// Both SetVectorModeTo methods pass only the converted pointer; they differ only in the call
    /// they make, bip here and biq below.
    /// </summary>
    public unsafe void SetVectorModeToMagnitude()
    {
      global::vtkScalarsToColors* native;
      IntPtr _selfPtr = m_instance;
      native = Module1.bij((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bip((global::vtkScalarsToColors*)native);
    }

    public unsafe void SetVectorModeToComponent()
    {
      global::vtkScalarsToColors* native;
      IntPtr _selfPtr = m_instance;
      native = Module1.bij((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.biq((global::vtkScalarsToColors*)native);
    }

    /// <summary>
    /// If Module1.we or SetNativePointer throws, __dispose stays false and the finally block
    /// disposes the base before the exception propagates.
    /// </summary>
    public unsafe vtkScalarsToColors() : base(false)
    {
      bool __dispose = false;
      try
      {
        global::vtkScalarsToColors* ret;
        IntPtr q0;
        IntPtr __ret;
        ret = Module1.we();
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

    public vtkScalarsToColors(bool donothing) : base(donothing)
    {
    }

    public vtkScalarsToColors(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void __dummyvtkScalarsToColors()
    {
    }

    /// <summary>
    /// With disposing true, base.Dispose(true) runs from finally after the empty dummy call; with
    /// disposing false, only base.Dispose(false) runs.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          __dummyvtkScalarsToColors();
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
