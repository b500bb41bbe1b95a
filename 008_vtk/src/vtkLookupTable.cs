/*
 * Wraps a native colour table in a managed class that holds its address in m_instance. Instance
 * methods convert m_instance with Module1.ads, throw ApplicationException on zero, then forward
 * plain int or double arguments to a single Module1 function. Methods that take another wrapper
 * convert that argument first and check it before converting self. Array results are copied
 * element by element into new managed arrays of fixed length. The parameterless constructor
 * creates its native object with Module1.auw.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;

namespace vtk
{
  /// <summary>
  /// Module1.ads serves both to convert this object and to convert vtkLookupTable arguments in
  /// DeepCopy and SafeDownCast.
  /// </summary>
  public class vtkLookupTable : vtkScalarsToColors
  {
    public unsafe string GetClassName()
    {
      global::vtkLookupTable* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.wg((global::vtkObjectBase*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    public unsafe vtkLookupTable NewInstance()
    {
      global::vtkLookupTable* native;
      IntPtr q0;
      global::vtkLookupTable* ret;
      IntPtr __ret;
      vtkLookupTable __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.auk((global::vtkLookupTable*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkLookupTable(__ret, false);
      return __result0;
    }

    public static unsafe vtkLookupTable SafeDownCast(vtkObject o)
    {
      global::vtkObject* __arg0;
      global::vtkObject* __ptr0 = (global::vtkObject*)IntPtr.Zero;
      global::vtkLookupTable* ret;
      IntPtr __ret;
      vtkLookupTable __result0;
      __ptr0 = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      if ((IntPtr)__ptr0 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = (global::vtkObject*)__ptr0;
      ret = Module1.ads((global::vtkObjectBase*)__arg0);
      __ret = new IntPtr(ret);
      __result0 = new vtkLookupTable(__ret, false);
      return __result0;
    }

    /// <summary>
    /// sz and ext go to Module1.aux unchanged, and its int result is returned as it is, with no
    /// managed-side check of either argument.
    /// </summary>
    public unsafe int Allocate(int sz, int ext)
    {
      global::vtkLookupTable* native;
      int __arg0;
      int __arg1;
      int __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = sz;
      __arg1 = ext;
      __ret = Module1.aux((global::vtkLookupTable*)native, __arg0, __arg1);
      return __ret;
    }

    /// <summary>
    /// The three SetRampTo methods take no arguments and differ only in the Module1 function they
    /// call: aul, aum or aun.
    /// </summary>
    public unsafe void SetRampToLinear()
    {
      global::vtkLookupTable* native;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aul((global::vtkLookupTable*)native);
    }

    public unsafe void SetRampToSCurve()
    {
      global::vtkLookupTable* native;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aum((global::vtkLookupTable*)native);
    }

    public unsafe void SetRampToSQRT()
    {
      global::vtkLookupTable* native;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aun((global::vtkLookupTable*)native);
    }

    /// <summary>
    /// The int is forwarded unchanged to Module1.auy. SetScaleToLinear and SetScaleToLog10 below
    /// call separate functions (auo and aup) rather than going through this method.
    /// </summary>
    public unsafe void SetScale(int scale)
    {
      global::vtkLookupTable* native;
      int __arg0;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = scale;
      Module1.auy((global::vtkLookupTable*)native, __arg0);
    }

    /// <summary>
    /// Calls Module1.auo with only the converted pointer; it returns nothing.
    /// </summary>
    public unsafe void SetScaleToLinear()
    {
      global::vtkLookupTable* native;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.auo((global::vtkLookupTable*)native);
    }

    public unsafe void SetScaleToLog10()
    {
      global::vtkLookupTable* native;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aup((global::vtkLookupTable*)native);
    }

    /// <summary>
    /// number reaches Module1.ava unchanged; the managed side does not check it.
    /// </summary>
    public unsafe void SetNumberOfTableValues(int number)
    {
      global::vtkLookupTable* native;
      int __arg0;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = number;
      Module1.ava((global::vtkLookupTable*)native, __arg0);
    }

    /// <summary>
    /// Returns the int from Module1.auu directly.
    /// </summary>
    public unsafe int GetNumberOfTableValues()
    {
      global::vtkLookupTable* native;
      int __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __ret = Module1.auu((global::vtkLookupTable*)native);
      return __ret;
    }

    /// <summary>
    /// The index and four doubles are passed in the order indx, r, g, b, a, with no clamping or
    /// range check on the managed side.
    /// </summary>
    public unsafe void SetTableValue(int indx, double r, double g, double b, double a)
    {
      global::vtkLookupTable* native;
      int __arg0;
      double __arg1;
      double __arg2;
      double __arg3;
      double __arg4;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = indx;
      __arg1 = r;
      __arg2 = g;
      __arg3 = b;
      __arg4 = a;
      Module1.avb((global::vtkLookupTable*)native, __arg0, __arg1, __arg2, __arg3, __arg4);
    }

    /// <summary>
    /// Copies exactly four doubles from the returned address, so that memory must hold at least
    /// four values. The copy does not change if native memory changes later.
    /// </summary>
    public unsafe double[] GetTableValue(int id)
    {
      global::vtkLookupTable* native;
      int __arg0;
      double* ret;
      uint index0;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = id;
      ret = Module1.avc((global::vtkLookupTable*)native, __arg0);
      // Four slots, one for each value read; for example, a returned block of 0.5, 0.25, 1.0, 1.0
      // becomes a managed array holding those same four values.
      var __result0 = new double[4];
      for (index0 = 0; index0 < 4; ++index0)
        __result0[index0] = ret[index0];
      return __result0;
    }

    /// <summary>
    /// The argument is converted with Module1.auj and checked before this object is converted, so
    /// an incompatible argument throws first. arg0 must not be null.
    /// </summary>
    public unsafe void SetTable(vtkUnsignedCharArray arg0)
    {
      global::vtkLookupTable* native;
      global::vtkUnsignedCharArray* __arg0;
      IntPtr __ptr0 = IntPtr.Zero;
      global::vtkUnsignedCharArray* native_arg0;
      // GetNativePointer is called directly on arg0, so a null argument fails here.
      __ptr0 = arg0.GetNativePointer();
      native_arg0 = Module1.auj((global::vtkObjectBase*)__ptr0.ToPointer());
      if ((IntPtr)native_arg0 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = (global::vtkUnsignedCharArray*)native_arg0;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.avd((global::vtkLookupTable*)native, __arg0);
    }

    /// <summary>
    /// Both the source and this object are converted with Module1.ads, and each conversion is
    /// checked for zero; the source is checked first.
    /// </summary>
    public unsafe void DeepCopy(vtkLookupTable lut)
    {
      global::vtkLookupTable* native;
      global::vtkLookupTable* __arg0;
      IntPtr __ptr0 = IntPtr.Zero;
      global::vtkLookupTable* native_lut;
      __ptr0 = lut.GetNativePointer();
      // lut must not be null, since GetNativePointer is called on it.
      native_lut = Module1.ads((global::vtkObjectBase*)__ptr0.ToPointer());
      if ((IntPtr)native_lut == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = (global::vtkLookupTable*)native_lut;
      IntPtr _selfPtr = m_instance;
      native = Module1.ads((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.ave((global::vtkLookupTable*)native, __arg0);
    }

    /// <summary>
    /// __dispose turns true only after Module1.auw's address is stored. Any earlier throw makes the
    /// finally block call base.Dispose(true).
    /// </summary>
    public unsafe vtkLookupTable() : base(false)
    {
      bool __dispose = false;
      try
      {
        global::vtkLookupTable* ret;
        IntPtr q0;
        IntPtr __ret;
        ret = Module1.auw();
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

    public vtkLookupTable(bool donothing) : base(donothing)
    {
    }

    public vtkLookupTable(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void __dummyvtkLookupTable()
    {
    }

    /// <summary>
    /// base.Dispose(true) is in finally so it follows the empty dummy call whatever happens;
    /// disposing false goes straight to base.Dispose(false).
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          __dummyvtkLookupTable();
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
