/*
 * Extends the multiple-input wrapper with access to image outputs, singly or by index. Methods
 * convert m_instance through Module1.bcq and throw ApplicationException if that gives null. They
 * then call Module1 and wrap the returned pointer in a new vtkImageData or
 * vtkImageMultipleInputOutputFilter. The inherited input getters use bcn instead, so both
 * conversions must give non-null pointers for the same native object before every method works.
 */
namespace vtk
{
  public class vtkImageMultipleInputOutputFilter : vtkImageMultipleInputFilter
  {
    public  unsafe string GetClassName()
    {
      global::vtkImageMultipleInputOutputFilter* tmpThis0 = Module1.bcq((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputOutputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) Module1.vo((global::vtkObjectBase*) tmpRet1));
      return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpRet2);
    }
    public  unsafe vtkImageMultipleInputOutputFilter NewInstance()
    {
      global::vtkImageMultipleInputOutputFilter* tmpThis0 = Module1.bcq((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputOutputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The returned pointer is wrapped as is, with no null check.
      global::vtkImageMultipleInputOutputFilter* tmpRet2 = Module1.bcr(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageMultipleInputOutputFilter(tmpRet3, false);
    }
    public  unsafe vtkImageData GetOutput()
    {
      global::vtkImageMultipleInputOutputFilter* tmpThis0 = Module1.bcq((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputOutputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Output without an index; the overload below passes num to the same bcs.
      global::vtkImageData* tmpRet2 = Module1.bcs(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public  unsafe vtkImageData GetOutput(int num)
    {
      global::vtkImageMultipleInputOutputFilter* tmpThis0 = Module1.bcq((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageMultipleInputOutputFilter* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // num is not range-checked, and each call builds a new vtkImageData wrapper, so repeated
      // calls give different managed objects.
      global::vtkImageData* tmpRet2 = Module1.bcs(tmpRet1, (int) num);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public unsafe vtkImageMultipleInputOutputFilter() :
        base((bool) false)
    {
      // Set only after SetNativePointer succeeds; otherwise the finally block disposes the base
      // and the exception propagates.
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
        // The try is empty because the class has no fields of its own; only the base is disposed.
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
        // The finalizer path forwards false unchanged.
        base.Dispose(false);
      }
    }
    public vtkImageMultipleInputOutputFilter(bool donothing) :
        base(donothing)
    {
    }
    /// <summary>
    /// Wraps a given native pointer; the methods here pass false for bConst.
    /// </summary>
    public vtkImageMultipleInputOutputFilter(global::System.IntPtr native, bool bConst) :
        base(native, (bool) bConst)
    {
    }
  }
}
