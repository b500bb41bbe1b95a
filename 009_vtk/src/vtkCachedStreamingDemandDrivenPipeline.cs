/*
 * Wraps a native cached streaming pipeline for managed code, adding a cache size setter to the
 * streaming pipeline wrapper it derives from. Each instance method reads the stored native pointer
 * and converts it with m_Internal.UpCast. It throws ApplicationException when that yields null,
 * and only then calls the matching native entry point. Construction either creates the native
 * object, adopts a given pointer, or defers to the base, and disposal always ends in the base
 * Dispose.
 */
namespace vtk
{
  public partial class vtkCachedStreamingDemandDrivenPipeline : vtkStreamingDemandDrivenPipeline
  {
    public string GetClassName()
    {
      vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkCachedStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __retVal = 
        vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipelineGetClassName
        (__CastBack);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__retVal);
    }
    
    public unsafe vtkCachedStreamingDemandDrivenPipeline NewInstance()
    {
      vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkCachedStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __result_native = 
        vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipelineNewInstance
        (__CastBack);
      // Each call allocates a distinct managed wrapper around the new native object, passing
      // bConst false.
      vtkCachedStreamingDemandDrivenPipeline __result_retobject =  
        new vtkCachedStreamingDemandDrivenPipeline(__result_native, false) ;
      return __result_retobject;
    }
    
    public new static unsafe vtkCachedStreamingDemandDrivenPipeline SafeDownCast(vtkObject o)
    {
      vtkObject.m_Internal.vtkObject __CastBack = null;
      // SafeDownCast checks the argument's pointer through the vtkObject internal type rather than
      // this class's, so any vtkObject wrapper is accepted as input.
      System.IntPtr __vtkPtr = ((vtkObjectBase)o).GetNativePointer();
      __CastBack = vtkObject.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __result_native = 
        vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipelineSafeDownCast
        (__CastBack);
      vtkCachedStreamingDemandDrivenPipeline __result_retobject =  
        new vtkCachedStreamingDemandDrivenPipeline(__result_native, false) ;
      return __result_retobject;
    }
    
    public unsafe void SetCacheSize(int size)
    {
      vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkCachedStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      // size is forwarded unchecked, so zero or negative values reach native code as given.
      vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipelineSetCacheSize
        (__CastBack, size);
    }

    
    /// <summary>
    /// base(false) selects the streaming pipeline's bool constructor rather than its parameterless
    /// one, which would create a native streaming pipeline of its own. The cached native object is
    /// created here instead.
    /// </summary>
    public unsafe vtkCachedStreamingDemandDrivenPipeline(): base(false)
    {
      bool __succeeded = false;
      try
      {
        System.IntPtr __vtkPtr = 
            vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipelineNew();
        base.SetNativePointer(__vtkPtr);
        __succeeded = true;
      }
      finally
      {
        // If New or SetNativePointer throws, the flag stays false and the wrapper is disposed
        // before the exception leaves the constructor.
        if (__succeeded == false) { base.Dispose(true); }
      }
    }
    
    public vtkCachedStreamingDemandDrivenPipeline(bool donothing) : base(donothing) {}

    public vtkCachedStreamingDemandDrivenPipeline(System.IntPtr native, bool bConst) : base(native, bConst) {}
    
    private void ____S____()
    {
    }
    
    /// <summary>
    /// The empty ____S____ runs inside try so that base disposal in finally still happens if it
    /// throws.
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
