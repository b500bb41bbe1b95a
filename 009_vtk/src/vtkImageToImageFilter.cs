/*
 * Managed wrapper over a native object reached through Module1.bcx. It exposes the object's image
 * input, an integer bypass setting with on and off shortcuts, and an integer input memory limit.
 * Each method throws ApplicationException unless bcx yields a non-null pointer, then forwards to
 * one Module1 call. No value is kept in managed state: settings are written to and read from the
 * native object directly.
 */
namespace vtk
{
  public class vtkImageToImageFilter : vtkImageSource
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) Module1.vo((global::vtkObjectBase*) tmpRet1));
      return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpRet2);
    }
    public  unsafe vtkImageToImageFilter NewInstance()
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkImageToImageFilter* tmpRet2 = Module1.bcy(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageToImageFilter(tmpRet3, false);
    }
    public  unsafe vtkImageData GetInput()
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Returns the input typed as vtkImageData; a null native input still gives a wrapper over
      // IntPtr.Zero.
      global::vtkImageData* tmpRet2 = Module1.bde(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public  unsafe void SetBypass(int arg0)
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // arg0 is forwarded without validation; BypassOn and BypassOff below make their own Module1
      // calls rather than going through this setter.
      Module1.bcz(tmpRet1, (int) arg0);
    }
    public  unsafe void BypassOn()
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      Module1.bda(tmpRet1);
    }
    public  unsafe void BypassOff()
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      Module1.bdb(tmpRet1);
    }
    public  unsafe void SetInputMemoryLimit(int arg0)
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The limit is passed unchecked, so zero or negative values reach native code as given.
      Module1.bdc(tmpRet1, (int) arg0);
    }
    public  unsafe int GetInputMemoryLimit()
    {
      global::vtkImageToImageFilter* tmpThis0 = Module1.bcx((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToImageFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Read from the native object each time, so there is no managed copy to go stale after
      // SetInputMemoryLimit.
      int tmpRet2 = Module1.bdd(tmpRet1);
      return tmpRet2;
    }
    public unsafe vtkImageToImageFilter() :
        base((bool) false)
    {
      // Becomes true only after the pointer is stored; if wc or SetNativePointer throws, the
      // finally block disposes the base and the exception propagates.
      bool constructed = false;
      try
      {
        void* mut_rawptr = Module1.wc();
        this.SetNativePointer(new global::System.IntPtr((void*) mut_rawptr));
        constructed = true;
      }
      finally
      {
        if (!constructed)
        {
          base.Dispose(true);
        }
      }
    }
    protected override  void Dispose(bool disposing)
    {
      if (disposing)
      {
        // No resources of its own; disposal is left to the base in finally.
        try
        {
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
    /// <summary>
    /// Forwards donothing without storing a native pointer.
    /// </summary>
    public vtkImageToImageFilter(bool donothing) :
        base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer, as NewInstance does with bConst false.
    /// </summary>
    public vtkImageToImageFilter(global::System.IntPtr native, bool bConst) :
        base(native, (bool) bConst)
    {
    }
  }
}
