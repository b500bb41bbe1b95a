/*
 * Wraps a native vtkRenderLargeImage algorithm as a managed subclass of vtkAlgorithm. Every method
 * narrows m_instance with vtkRenderLargeImageDownCast, throws ApplicationException on null, and
 * forwards to one native entry point. GetOutput returns the native image data as a new
 * vtkImageData wrapper. The default constructor creates the native object and disposes itself if
 * that fails.
 */
namespace vtk
{
  public class vtkRenderLargeImage : vtkAlgorithm
  {
    public unsafe string GetClassName()
    {
      unsafe
      {
        // Narrowing m_instance fails, and the method throws, when the wrapped native object is not
        // of this type.
        global::vtkRenderLargeImage* ptr = (global::vtkRenderLargeImage*)UnsafeNativeMethods.vtkRenderLargeImageDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* aout =  UnsafeNativeMethods.vtkObject_GetClassName((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    public unsafe vtkRenderLargeImage NewInstance()
    {
      unsafe
      {
        global::vtkRenderLargeImage* ptr = (global::vtkRenderLargeImage*)UnsafeNativeMethods.vtkRenderLargeImageDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkRenderLargeImage* aout =  UnsafeNativeMethods.vtkRenderLargeImage_NewInstance(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkRenderLargeImage(intptr, false);
      }
       
    }

     public static unsafe vtkRenderLargeImage SafeDownCast(vtkObject o)
     {
       unsafe
       {
        // A null o fails at the vtkObjectBase cast and GetNativePointer call with
        // NullReferenceException. A pointer that is not a vtkObject makes the method throw.
        global::vtkObject *ptr = (global::vtkObject*)UnsafeNativeMethods.vtkObjectDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());

        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkRenderLargeImage* aout =  UnsafeNativeMethods.vtkRenderLargeImageDownCast((global::vtkObjectBase *)ptr);
        // A failed narrowing to this specific type returns null instead of throwing, so callers
        // can test the result.
        if(aout == null) return null;
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkRenderLargeImage(intptr, false);
       }
     }

     public unsafe vtkImageData GetOutput()
     {
      unsafe
      {
        global::vtkRenderLargeImage* ptr = (global::vtkRenderLargeImage*)UnsafeNativeMethods.vtkRenderLargeImageDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Each call wraps the returned image pointer in a new vtkImageData with bConst false, so
        // repeated calls give separate managed objects.
        global::vtkImageData* aout =  UnsafeNativeMethods.vtkRenderLargeImage_GetOutput(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkImageData(intptr, false);
      }
       
    }

    /// <summary>
    /// The native object is created after the base bool constructor gets false. If creation or
    /// SetNativePointer throws, disposeAlways is still false and the finally block disposes the
    /// wrapper before the exception propagates.
    /// </summary>
    public unsafe vtkRenderLargeImage(): base(false)
    {
      bool disposeAlways = false;
      try
      {
        System.IntPtr tempite = new System.IntPtr((void*)UnsafeNativeMethods.vtkRenderLargeImage_New());
        SetNativePointer(tempite);
        disposeAlways = true;
      }
      finally
      {
        if (!disposeAlways) Dispose(true);
      }
    }

    public vtkRenderLargeImage([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) :  base(donothing)
    {
    }

    public vtkRenderLargeImage(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) :  base(native, bConst)
    {
    }

    void FreeMarshalStrings()
    {
    }

    /// <summary>
    /// Both paths pass the same disposing flag on to base.Dispose; this class adds no cleanup of
    /// its own.
    /// </summary>
    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
    {
      if (disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(true);
        }
        return;
      }
      base.Dispose(false);
    }
  }
}
