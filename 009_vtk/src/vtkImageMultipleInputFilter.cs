/*
 * Managed wrapper that derives from vtkImageSource and exposes its native object's inputs as
 * vtkImageData. Every method casts m_instance through Module1.bcn and throws ApplicationException
 * on null. It then calls one Module1 function and wraps any returned pointer in a new managed
 * object. GetInput with and without an index both go through bcp.
 */
namespace vtk
{
  public class vtkImageMultipleInputFilter : vtkImageSource
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageMultipleInputFilter* tmpThis0 = Module1.bcn((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) Module1.vo((global::vtkObjectBase*) tmpRet1));
      return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpRet2);
    }
    public  unsafe vtkImageMultipleInputFilter NewInstance()
    {
      global::vtkImageMultipleInputFilter* tmpThis0 = Module1.bcn((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The new instance pointer is wrapped without a null check.
      global::vtkImageMultipleInputFilter* tmpRet2 = Module1.bco(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageMultipleInputFilter(tmpRet3, false);
    }
    public  unsafe vtkImageData GetInput()
    {
      global::vtkImageMultipleInputFilter* tmpThis0 = Module1.bcn((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // With no index, bcp is called on the object alone, and the result is typed as vtkImageData
      // rather than a general data object.
      global::vtkImageData* tmpRet2 = Module1.bcp(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public  unsafe vtkImageData GetInput(int num)
    {
      global::vtkImageMultipleInputFilter* tmpThis0 = Module1.bcn((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // num reaches native code unchecked; a null returned pointer is still wrapped, giving a
      // wrapper over IntPtr.Zero rather than a null reference.
      global::vtkImageData* tmpRet2 = Module1.bcp(tmpRet1, (int) num);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public unsafe vtkImageMultipleInputFilter() :
        base((bool) false)
    {
      // Set only after the native pointer is stored, so the finally block disposes the base only
      // on failure, and the exception still propagates.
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
        // Nothing of its own to release; the base does all the cleanup.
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
    /// Passes donothing through without setting a native pointer.
    /// </summary>
    public vtkImageMultipleInputFilter(bool donothing) :
        base(donothing)
    {
    }
    /// <summary>
    /// Wraps a given native pointer; the getters above pass false for bConst.
    /// </summary>
    public vtkImageMultipleInputFilter(global::System.IntPtr native, bool bConst) :
        base(native, (bool) bConst)
    {
    }
  }
}
