/*
 * Managed wrapper over a native image algorithm object. Each method passes the stored m_instance
 * pointer through Module1.bbi and throws ApplicationException if that gives null. It then makes
 * one Module1 call and wraps any returned pointer in a new managed object. Data objects passed in
 * go through Module1.xu and the same null check before the call. Every method reads m_instance, so
 * it relies on the pointer the constructors store via SetNativePointer or hand to the base class.
 */
namespace vtk
{
  public class vtkImageAlgorithm : vtkAlgorithm
  {
    public  unsafe string GetClassName()
    {
      // The native pointer is derived again on every call rather than cached; a null result from
      // bbi is reported before any native work is done.
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The pointer returned by Module1.vo is read as a null-terminated ANSI string, giving a new
      // managed string on each call.
      global::System.IntPtr tmpRet2 = new global::System.IntPtr((void*) Module1.vo((global::vtkObjectBase*) tmpRet1));
      return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpRet2);
    }
    public  unsafe vtkImageAlgorithm NewInstance()
    {
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The new native pointer is wrapped without a null check, so a null result still gives a
      // wrapper holding IntPtr.Zero.
      global::vtkImageAlgorithm* tmpRet2 = Module1.bbj(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageAlgorithm(tmpRet3, false);
    }
    public  unsafe vtkImageData GetOutput(int arg0)
    {
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // arg0 is passed to bbl unchecked, so negative or too-large port numbers reach native code
      // as they are.
      global::vtkImageData* tmpRet2 = Module1.bbl(tmpRet1, (int) arg0);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      // A new vtkImageData wrapper is built on every call, so two calls for the same port give
      // different managed objects; compare their native pointers, not the references.
      return new vtkImageData(tmpRet3, false);
    }
    public  unsafe vtkImageData GetOutput()
    {
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // Same as the overload above, but bbl gets only the native object and no port number.
      global::vtkImageData* tmpRet2 = Module1.bbl(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public  unsafe void SetInput(int arg0, vtkDataObject arg1)
    {
      // The argument is converted and checked before this object's pointer, so a bad arg1 throws
      // before anything native changes; a null arg1 fails even earlier with NullReferenceException
      // from GetNativePointer.
      global::vtkDataObject* tmpArg1_0 = Module1.xu((global::vtkObjectBase*) arg1.GetNativePointer().ToPointer());
      global::vtkDataObject* tmpArg1_1 = tmpArg1_0;
      if (tmpArg1_1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // bbm is reached only after both pointers pass their null checks.
      Module1.bbm(tmpRet1, (int) arg0,     tmpArg1_1);
    }
    public  unsafe void SetInput(vtkDataObject arg0)
    {
      global::vtkDataObject* tmpArg0_0 = Module1.xu((global::vtkObjectBase*) arg0.GetNativePointer().ToPointer());
      global::vtkDataObject* tmpArg0_1 = tmpArg0_0;
      if (tmpArg0_1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      Module1.bbm(tmpRet1,     tmpArg0_1);
    }
    public  unsafe vtkDataObject GetInput()
    {
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The result is wrapped as a general vtkDataObject; use GetImageDataInput for an image-typed
      // wrapper.
      global::vtkDataObject* tmpRet2 = Module1.bbk(tmpRet1);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkDataObject(tmpRet3, false);
    }
    public  unsafe vtkDataObject GetInput(int port)
    {
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDataObject* tmpRet2 = Module1.bbk(tmpRet1, (int) port);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkDataObject(tmpRet3, false);
    }
    public  unsafe vtkImageData GetImageDataInput(int port)
    {
      global::vtkImageAlgorithm* tmpThis0 = Module1.bbi((global::vtkObjectBase*) this.m_instance.ToPointer());
      global::vtkImageAlgorithm* tmpRet1 = tmpThis0;
      if (tmpRet1 == null) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // bbn returns a vtkImageData pointer directly, so no separate cast is needed; a null result
      // is wrapped as is.
      global::vtkImageData* tmpRet2 = Module1.bbn(tmpRet1, (int) port);
      global::System.IntPtr tmpRet3 = new global::System.IntPtr((void*) tmpRet2);
      return new vtkImageData(tmpRet3, false);
    }
    public unsafe vtkImageAlgorithm() :
        base((bool) false)
    {
      // constructed becomes true only if both the native call and SetNativePointer finish, which
      // lets the finally block tell failure from success.
      bool constructed = false;
      try
      {
        // The pointer from Module1.wc becomes this object's native instance.
        void* mut_rawptr = Module1.wc();
        this.SetNativePointer(new global::System.IntPtr((void*) mut_rawptr));
        constructed = true;
      }
      finally
      {
        // On failure the base is disposed here; finally does not catch, so the exception still
        // reaches the caller.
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
        // The class holds no resources of its own, so the empty try leaves base.Dispose(true), run
        // in finally, as the only work.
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
        // The non-disposing path forwards false to the base unchanged.
        base.Dispose(false);
      }
    }
    /// <summary>
    /// Passes donothing straight to the base; unlike the parameterless constructor, it stores no
    /// native pointer here.
    /// </summary>
    public vtkImageAlgorithm(bool donothing) :
        base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer; the methods above use this with bConst false when wrapping
    /// returned objects.
    /// </summary>
    public vtkImageAlgorithm(global::System.IntPtr native, bool bConst) :
        base(native, (bool) bConst)
    {
    }
  }
}
