/*
 * Wraps a native spline for managed code: it sets a parametric range, counts points, and adds or
 * removes points keyed by their t value. Every instance method takes the stored native pointer
 * through m_Internal.UpCast and throws ApplicationException if that yields null. It then calls the
 * matching native entry point. No point data is kept on the managed side, so every count or change
 * goes to native code.
 */
namespace vtk
{
  public partial class vtkSpline : vtkObject
  {
    public string GetClassName()
    {
      vtkSpline.m_Internal.vtkSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __retVal = 
        vtkSpline.m_Internal.vtkSplineGetClassName
        (__CastBack);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__retVal);
    }
    
    public unsafe vtkSpline NewInstance()
    {
      vtkSpline.m_Internal.vtkSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __result_native = 
        vtkSpline.m_Internal.vtkSplineNewInstance
        (__CastBack);
      // Each call returns a new managed wrapper built with bConst false.
      vtkSpline __result_retobject =  
        new vtkSpline(__result_native, false) ;
      return __result_retobject;
    }
    
    public unsafe void SetParametricRange(double tMin, double tMax)
    {
      vtkSpline.m_Internal.vtkSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      // Both bounds are forwarded in order with no comparison made here; SetParametricRange(0.0,
      // 1.0) reaches native code as tMin 0.0 and tMax 1.0.
      vtkSpline.m_Internal.vtkSplineSetParametricRange
        (__CastBack, tMin, tMax);
    }
    
    public unsafe int GetNumberOfPoints()
    {
      vtkSpline.m_Internal.vtkSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      // The count is read from native code on each call; the wrapper holds no copy of it.
      return vtkSpline.m_Internal.vtkSplineGetNumberOfPoints
        (__CastBack);
    }
    
    public unsafe void AddPoint(double t, double x)
    {
      vtkSpline.m_Internal.vtkSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      // t and x are passed in that order; for example AddPoint(0.5, 2.0) gives native code t 0.5
      // and x 2.0.
      vtkSpline.m_Internal.vtkSplineAddPoint
        (__CastBack, t, x);
    }
    
    public unsafe void RemovePoint(double t)
    {
      vtkSpline.m_Internal.vtkSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      // Only t identifies the point to remove; no x value is passed.
      vtkSpline.m_Internal.vtkSplineRemovePoint
        (__CastBack, t);
    }
    
    public unsafe void RemoveAllPoints()
    {
      vtkSpline.m_Internal.vtkSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      vtkSpline.m_Internal.vtkSplineRemoveAllPoints
        (__CastBack);
    }

    
    /// <summary>
    /// base(false) selects vtkObject's constructor taking a bool, and the native spline is then
    /// created by vtkSplineNew and stored with SetNativePointer.
    /// </summary>
    public unsafe vtkSpline(): base(false)
    {
      bool __succeeded = false;
      try
      {
        System.IntPtr __vtkPtr = 
            vtkSpline.m_Internal.vtkSplineNew();
        base.SetNativePointer(__vtkPtr);
        __succeeded = true;
      }
      finally
      {
        // If either step throws, the flag stays false and the half-built wrapper is disposed
        // before the exception propagates.
        if (__succeeded == false) { base.Dispose(true); }
      }
    }
    
    public vtkSpline(bool donothing) : base(donothing) {}

    public vtkSpline(System.IntPtr native, bool bConst) : base(native, bConst) {}
    
    private void ____S____()
    {
    }
    
    /// <summary>
    /// With disposing true, base disposal is in finally so it runs even if the empty ____S____
    /// throws; with false it is called directly.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          ____S____();
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
      else
      {
        base.Dispose(disposing);
      }
    }
  }
}
