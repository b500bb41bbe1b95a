/*
 * Wraps a native cardinal spline for managed code, providing class name, instance creation and
 * downcasting calls here on top of the spline wrapper it derives from. Each instance method checks
 * the stored pointer through m_Internal.UpCast and throws ApplicationException on null before
 * calling native code.
 */
namespace vtk
{
  public partial class vtkCardinalSpline : vtkSpline
  {
    public string GetClassName()
    {
      vtkCardinalSpline.m_Internal.vtkCardinalSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkCardinalSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __retVal = 
        vtkCardinalSpline.m_Internal.vtkCardinalSplineGetClassName
        (__CastBack);
      // PtrToStringAnsi copies the native ANSI text into a new managed string.
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__retVal);
    }
    
    public unsafe vtkCardinalSpline NewInstance()
    {
      vtkCardinalSpline.m_Internal.vtkCardinalSpline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkCardinalSpline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __result_native = 
        vtkCardinalSpline.m_Internal.vtkCardinalSplineNewInstance
        (__CastBack);
      vtkCardinalSpline __result_retobject =  
        new vtkCardinalSpline(__result_native, false) ;
      return __result_retobject;
    }
    
    public new static unsafe vtkCardinalSpline SafeDownCast(vtkObject o)
    {
      vtkObject.m_Internal.vtkObject __CastBack = null;
      // The input object's pointer is checked here, not this instance's, using the vtkObject
      // internal type.
      System.IntPtr __vtkPtr = ((vtkObjectBase)o).GetNativePointer();
      __CastBack = vtkObject.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __result_native = 
        vtkCardinalSpline.m_Internal.vtkCardinalSplineSafeDownCast
        (__CastBack);
      vtkCardinalSpline __result_retobject =  
        new vtkCardinalSpline(__result_native, false) ;
      return __result_retobject;
    }

    
    /// <summary>
    /// base(false) avoids vtkSpline's parameterless constructor, which would create a native spline
    /// of its own via vtkSplineNew. The cardinal spline native object is created here instead.
    /// </summary>
    public unsafe vtkCardinalSpline(): base(false)
    {
      bool __succeeded = false;
      try
      {
        System.IntPtr __vtkPtr = 
            vtkCardinalSpline.m_Internal.vtkCardinalSplineNew();
        base.SetNativePointer(__vtkPtr);
        __succeeded = true;
      }
      finally
      {
        // A failed New or SetNativePointer leaves the flag false, so the wrapper is disposed
        // before the exception escapes.
        if (__succeeded == false) { base.Dispose(true); }
      }
    }
    
    public vtkCardinalSpline(bool donothing) : base(donothing) {}

    public vtkCardinalSpline(System.IntPtr native, bool bConst) : base(native, bConst) {}
    
    private void ____S____()
    {
    }
    
    /// <summary>
    /// Base disposal sits in finally so it runs even if the empty ____S____ hook throws.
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
