/*
 * Managed wrapper over a native object reached through Module1.bcl, adding class-name lookup,
 * instance creation and the constructor and dispose plumbing on top of vtkImageAlgorithm; each
 * method throws ApplicationException when bcl yields null.
 */
namespace vtk
{
  public class vtkImageInPlaceFilter : vtkImageAlgorithm
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageInPlaceFilter* tmpThis0 = Module1.bcl((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageInPlaceFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) Module1.vo((global::vtkObjectBase*) tmpRet1));
      return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpRet2);
    }
    public  unsafe vtkImageInPlaceFilter NewInstance()
    {
      global::vtkImageInPlaceFilter* tmpThis0 = Module1.bcl((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageInPlaceFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The result is wrapped as vtkImageInPlaceFilter without a null check, and each call creates
      // a new wrapper.
      global::vtkImageInPlaceFilter* tmpRet2 = Module1.bcm(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageInPlaceFilter(tmpRet3, false);
    }
    public unsafe vtkImageInPlaceFilter() :
        base((bool) false)
    {
      // Stays false unless the pointer is stored, so the finally block acts only on failure.
      bool constructed = false;
      try
      {
        void* mut_rawptr = Module1.wc();
        this.SetNativePointer(new global::System.IntPtr((void*) mut_rawptr));
        constructed = true;
      }
      finally
      {
        // If wc or SetNativePointer throws, the base is disposed and the exception goes on to the
        // caller.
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
        // No resources are owned here; all disposal is left to the base in finally.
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
    public vtkImageInPlaceFilter(bool donothing) :
        base(donothing)
    {
    }
    public vtkImageInPlaceFilter(global::System.IntPtr native, bool bConst) :
        base(native, (bool) bConst)
    {
    }
  }
}
