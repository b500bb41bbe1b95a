/*
 * Managed wrapper over a native object reached through Module1.bdf, adding a static SafeDownCast
 * and a vector input that is set and read as vtkImageData. Unlike the other wrappers here, its
 * parameterless constructor gets its native pointer from Module1.bdh. Instance methods throw
 * ApplicationException when bdf yields null, but SafeDownCast does not check bdf's result.
 */
namespace vtk
{
  public class vtkImageToStructuredPoints : vtkImageAlgorithm
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageToStructuredPoints* tmpThis0 = Module1.bdf((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToStructuredPoints* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) Module1.vo((global::vtkObjectBase*) tmpRet1));
      return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpRet2);
    }
    public  unsafe vtkImageToStructuredPoints NewInstance()
    {
      global::vtkImageToStructuredPoints* tmpThis0 = Module1.bdf((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToStructuredPoints* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkImageToStructuredPoints* tmpRet2 = Module1.bdg(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageToStructuredPoints(tmpRet3, false);
    }
    public static  unsafe vtkImageToStructuredPoints SafeDownCast(vtkObject o)
    {
      // The argument goes through Module1.wj first, and only that result is null-checked; a null o
      // throws NullReferenceException from GetNativePointer.
      global::vtkObject* tmpArg0_0 = Module1.wj((global::vtkObjectBase*) o.GetNativePointer().ToPointer());
      global::vtkObject* tmpArg0_1 = tmpArg0_0;
      if (tmpArg0_1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // bdf's result is wrapped without a check, so a null result gives a wrapper over IntPtr.Zero
      // instead of a null reference or an exception; callers have to test the native pointer.
      global::vtkImageToStructuredPoints* tmpRet0 = Module1.bdf((global::vtkObjectBase*) tmpArg0_1);
      global::vtkImageToStructuredPoints* tmpRet1 = tmpRet0;
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) tmpRet1);
      return new vtkImageToStructuredPoints(tmpRet2, false);
    }
    public  unsafe void SetVectorInput(vtkImageData input)
    {
      // The input goes through bbo and is checked first, so a bad argument throws before this
      // object's pointer is touched or bdi is called.
      global::vtkImageData* tmpArg0_0 = Module1.bbo((global::vtkObjectBase*) input.GetNativePointer().ToPointer());
      global::vtkImageData* tmpArg0_1 = tmpArg0_0;
      if (tmpArg0_1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkImageToStructuredPoints* tmpThis0 = Module1.bdf((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToStructuredPoints* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      Module1.bdi(tmpRet1,     tmpArg0_1);
    }
    public  unsafe vtkImageData GetVectorInput()
    {
      global::vtkImageToStructuredPoints* tmpThis0 = Module1.bdf((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageToStructuredPoints* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Each call wraps the current native vector input in a new vtkImageData object.
      global::vtkImageData* tmpRet2 = Module1.bdj(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public unsafe vtkImageToStructuredPoints() :
        base((bool) false)
    {
      // Stays false unless bdh and SetNativePointer both finish.
      bool constructed = false;
      try
      {
        void* mut_rawptr = Module1.bdh();
        this.SetNativePointer(new global::System.IntPtr((void*) mut_rawptr));
        constructed = true;
      }
      finally
      {
        // On failure the base is disposed before the exception propagates.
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
        // No resources of its own; the base is disposed in finally.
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
    public vtkImageToStructuredPoints(bool donothing) :
        base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing pointer; used by SafeDownCast and NewInstance with bConst false.
    /// </summary>
    public vtkImageToStructuredPoints(global::System.IntPtr native, bool bConst) :
        base(native, (bool) bConst)
    {
    }
  }
}
