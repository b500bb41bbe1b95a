/*
 * Wraps a native color transfer function. Every instance member narrows the stored handle
 * m_instance with vtkFiltering.SafeDownCast0, throws ApplicationException if that yields null, and
 * forwards to a vtkFiltering entry point. Point and segment methods pass their doubles straight
 * through. Lookups return either single channel values or a three-element array copied out of
 * native memory, and the color-space and scale setters take no arguments. Copy methods narrow the
 * source wrapper before this instance. Constructors create, adopt or skip a native object, and
 * Dispose hands cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkColorTransferFunction : vtkScalarsToColors
  {
    /// <summary>
    /// Follows the same pattern as every member here but with SafeDownCast0; the name from
    /// vtkCommonCore.GetClassName is copied into a managed string.
    /// </summary>
    public string GetClassName()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ptr = (sbyte*) Module.Instance.vtkCommonCore.GetClassName(__basePointer);
      var __ret = Marshal.PtrToStringAnsi(new IntPtr(__ptr));
      return __ret;
    }

    /// <summary>
    /// Uses NewInstance0 and wraps the returned pointer with bConst false, without a null check.
    /// </summary>
    public vtkColorTransferFunction NewInstance()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.NewInstance0(__basePointer);
      var __result0 = new IntPtr(__ret);
      return new vtkColorTransferFunction(__result0, false);
    }

    /// <summary>
    /// Narrows o through vtkCommonCore.SafeDownCast, throwing on null, then through
    /// vtkFiltering.SafeDownCast0. Only the first step is checked, so a null second result becomes
    /// a wrapper around IntPtr.Zero.
    /// </summary>
    public static vtkColorTransferFunction SafeDownCast(vtkObject o)
    {
      IntPtr __o = o.GetNativePointer();
      var __ptr = Module.Instance.vtkCommonCore.SafeDownCast(__o.ToPointer());
      if (__ptr == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.SafeDownCast0(__ptr);
      var __result0 = new IntPtr(__ret);
      return new vtkColorTransferFunction(__result0, false);
    }

    /// <summary>
    /// f is narrowed before this instance, so a mismatched f throws before anything is copied;
    /// DeepCopy0 receives the destination first and the source second.
    /// </summary>
    public void DeepCopy(vtkColorTransferFunction f)
    {
      IntPtr __f = f.GetNativePointer();
      var __ptrf = Module.Instance.vtkFiltering.SafeDownCast0(__f.ToPointer());
      if (__ptrf == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.DeepCopy0(__basePointer, __ptrf);
    }

    /// <summary>
    /// Uses the same checks and argument order as DeepCopy, but forwards to ShallowCopy0.
    /// </summary>
    public void ShallowCopy(vtkColorTransferFunction f)
    {
      IntPtr __f = f.GetNativePointer();
      var __ptrf = Module.Instance.vtkFiltering.SafeDownCast0(__f.ToPointer());
      if (__ptrf == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.ShallowCopy0(__basePointer, __ptrf);
    }

    /// <summary>
    /// Returns the native GetSize int unchanged.
    /// </summary>
    public int GetSize()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetSize(__basePointer);
      return __ret;
    }

    /// <summary>
    /// In this full form, midpoint and sharpness go to native AddRGBPoint along with x and the
    /// three channels, and its int result is returned unchanged; no ranges are checked here.
    /// </summary>
    public int AddRGBPoint(double x, double r, double g, double b, double midpoint, double sharpness)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.AddRGBPoint(__basePointer, x, r, g, b, midpoint, sharpness);
      return __ret;
    }

    /// <summary>
    /// This short form uses a separate native entry, AddRGBPoint1, which receives no midpoint or
    /// sharpness from this wrapper.
    /// </summary>
    public int AddRGBPoint(double x, double r, double g, double b)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.AddRGBPoint1(__basePointer, x, r, g, b);
      return __ret;
    }

    /// <summary>
    /// HSV counterpart of the full AddRGBPoint: h, s, v, midpoint and sharpness pass unchecked to
    /// native AddHSVPoint.
    /// </summary>
    public int AddHSVPoint(double x, double h, double s, double v, double midpoint, double sharpness)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.AddHSVPoint(__basePointer, x, h, s, v, midpoint, sharpness);
      return __ret;
    }

    /// <summary>
    /// Short HSV form that forwards to AddHSVPoint1 without midpoint or sharpness.
    /// </summary>
    public int AddHSVPoint(double x, double h, double s, double v)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.AddHSVPoint1(__basePointer, x, h, s, v);
      return __ret;
    }

    /// <summary>
    /// Forwards x to native RemovePoint and returns its int result as is.
    /// </summary>
    public int RemovePoint(double x)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.RemovePoint(__basePointer, x);
      return __ret;
    }

    /// <summary>
    /// Passes both end points in order, x1 with r1 g1 b1 and then x2 with r2 g2 b2, to native
    /// AddRGBSegment; no result is returned.
    /// </summary>
    public void AddRGBSegment(double x1, double r1, double g1, double b1, double x2, double r2, double g2, double b2)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.AddRGBSegment(__basePointer, x1, r1, g1, b1, x2, r2, g2, b2);
    }

    /// <summary>
    /// Uses the same argument order as AddRGBSegment, but with h, s and v channels, forwarded to
    /// AddHSVSegment.
    /// </summary>
    public void AddHSVSegment(double x1, double h1, double s1, double v1, double x2, double h2, double s2, double v2)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.AddHSVSegment(__basePointer, x1, h1, s1, v1, x2, h2, s2, v2);
    }

    /// <summary>
    /// Calls native RemoveAllPoints; nothing is returned.
    /// </summary>
    public void RemoveAllPoints()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.RemoveAllPoints(__basePointer);
    }

    /// <summary>
    /// The native call returns a pointer to doubles, and exactly three are copied into a new
    /// managed array, so later native calls cannot change the returned values. For example, a
    /// native buffer holding 0.2, 0.5, 1.0 yields the array {0.2, 0.5, 1.0}.
    /// </summary>
    public double[] GetColor(double x)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      double* __ret = Module.Instance.vtkFiltering.GetColor(__basePointer, x);
      var __ret1 = new double[3];
      for (uint i = 0; i < 3; i++)
        __ret1[i] = __ret[i];
      return __ret1;
    }

    /// <summary>
    /// Returns the native red value at x unchanged; the green and blue getters below have the same
    /// shape, each with its own entry point.
    /// </summary>
    public double GetRedValue(double x)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetRedValue(__basePointer, x);
      return __ret;
    }

    /// <summary>
    /// Returns the native GetGreenValue result at x, unchanged.
    /// </summary>
    public double GetGreenValue(double x)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetGreenValue(__basePointer, x);
      return __ret;
    }

    /// <summary>
    /// Returns the native GetBlueValue result at x, unchanged.
    /// </summary>
    public double GetBlueValue(double x)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetBlueValue(__basePointer, x);
      return __ret;
    }

    /// <summary>
    /// Calls native SetColorSpaceToRGB; the three setters after it differ only in the native entry
    /// they call.
    /// </summary>
    public void SetColorSpaceToRGB()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.SetColorSpaceToRGB(__basePointer);
    }

    /// <summary>
    /// Calls native SetColorSpaceToHSV, with no arguments or result.
    /// </summary>
    public void SetColorSpaceToHSV()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.SetColorSpaceToHSV(__basePointer);
    }

    /// <summary>
    /// Calls native SetColorSpaceToLab, with no arguments or result.
    /// </summary>
    public void SetColorSpaceToLab()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.SetColorSpaceToLab(__basePointer);
    }

    /// <summary>
    /// Calls native SetColorSpaceToDiverging, with no arguments or result.
    /// </summary>
    public void SetColorSpaceToDiverging()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.SetColorSpaceToDiverging(__basePointer);
    }

    /// <summary>
    /// Calls native SetScaleToLinear; SetScaleToLog10 below is its counterpart.
    /// </summary>
    public void SetScaleToLinear()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.SetScaleToLinear(__basePointer);
    }

    /// <summary>
    /// Calls native SetScaleToLog10, with no result.
    /// </summary>
    public void SetScaleToLog10()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast0(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.SetScaleToLog10(__basePointer);
    }

    /// <summary>
    /// Creates the native object with New0 and attaches it. If New0 or SetNativePointer throws, the
    /// finally block disposes the base before the exception continues.
    /// </summary>
    public unsafe vtkColorTransferFunction() : base(false)
    {
      bool __success = false;
      try
      {
        var ___native = new IntPtr(Module.Instance.vtkFiltering.New0());
        SetNativePointer(___native);
        __success = true;
      }
      finally
      {
        if (!__success)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Passes donothing to the base; no native object is created.
    /// </summary>
    public vtkColorTransferFunction(bool donothing) : base(donothing)
    {
      
    }

    /// <summary>
    /// Wraps an existing pointer; NewInstance and SafeDownCast call this with bConst false.
    /// </summary>
    public vtkColorTransferFunction(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void ProtectedInlineMethod1()
    {
    }

    /// <summary>
    /// With disposing true, the try returns immediately yet the finally still calls
    /// base.Dispose(true); otherwise disposing is forwarded as is.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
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
      else
      {
        base.Dispose(disposing);
      }
    }
  }
}
