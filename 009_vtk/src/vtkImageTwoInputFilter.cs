/*
 * Managed wrapper over a native object reached through Module1.bdk. It gives the two image inputs
 * separate getters on top of the indexed inputs inherited from vtkImageMultipleInputFilter. Each
 * method throws ApplicationException if bdk yields null; otherwise it makes one Module1 call and
 * wraps the returned pointer in a new managed object.
 */
namespace vtk
{
  public class vtkImageTwoInputFilter : vtkImageMultipleInputFilter
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageTwoInputFilter* tmpThis0 = Module1.bdk((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageTwoInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) Module1.vo((global::vtkObjectBase*) tmpRet1));
      return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpRet2);
    }
    public  unsafe vtkImageTwoInputFilter NewInstance()
    {
      global::vtkImageTwoInputFilter* tmpThis0 = Module1.bdk((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageTwoInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The new instance is wrapped without a null check.
      global::vtkImageTwoInputFilter* tmpRet2 = Module1.bdl(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageTwoInputFilter(tmpRet3, false);
    }
    public  unsafe vtkImageData GetInput1()
    {
      global::vtkImageTwoInputFilter* tmpThis0 = Module1.bdk((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageTwoInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The first input comes from bdm and the second from bdn, not from the indexed GetInput; a
      // null pointer yields a wrapper over IntPtr.Zero, not a null reference.
      global::vtkImageData* tmpRet2 = Module1.bdm(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public  unsafe vtkImageData GetInput2()
    {
      global::vtkImageTwoInputFilter* tmpThis0 = Module1.bdk((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageTwoInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Each call returns a new wrapper, so compare native pointers rather than references.
      global::vtkImageData* tmpRet2 = Module1.bdn(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public unsafe vtkImageTwoInputFilter() :
        base((bool) false)
    {
      // Set only after the pointer is stored; otherwise the finally block disposes the base and
      // the exception propagates.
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
        // Nothing of its own to release; the base does the cleanup.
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
    public vtkImageTwoInputFilter(bool donothing) :
        base(donothing)
    {
    }
    /// <summary>
    /// Wraps a given native pointer, as the getters above do with bConst false.
    /// </summary>
    public vtkImageTwoInputFilter(global::System.IntPtr native, bool bConst) :
        base(native, (bool) bConst)
    {
    }
  }
}
