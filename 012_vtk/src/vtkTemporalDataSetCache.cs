/*
 * Wraps a native vtkTemporalDataSetCache as a managed subclass of vtkTemporalDataSetAlgorithm.
 * Each method narrows m_instance with vtkTemporalDataSetCacheDownCast, throws ApplicationException
 * when that gives null, and calls one native entry point. SetCacheSize passes its integer through
 * as given. The default constructor creates the native object and disposes the wrapper if that
 * fails.
 */
namespace vtk
{
  public class vtkTemporalDataSetCache : vtkTemporalDataSetAlgorithm
  {
    public unsafe string GetClassName()
    {
      unsafe
      {
        // A null result from the narrowing means the wrapped object is of another type, so the
        // method throws rather than call the native function.
        global::vtkTemporalDataSetCache* ptr = (global::vtkTemporalDataSetCache*)UnsafeNativeMethods.vtkTemporalDataSetCacheDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* aout =  UnsafeNativeMethods.vtkObject_GetClassName((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    public unsafe vtkTemporalDataSetCache NewInstance()
    {
      unsafe
      {
        global::vtkTemporalDataSetCache* ptr = (global::vtkTemporalDataSetCache*)UnsafeNativeMethods.vtkTemporalDataSetCacheDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkTemporalDataSetCache* aout =  UnsafeNativeMethods.vtkTemporalDataSetCache_NewInstance(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalDataSetCache(intptr, false);
      }
       
    }

     public static unsafe vtkTemporalDataSetCache SafeDownCast(vtkObject o)
     {
       unsafe
       {
        // A null o fails at the GetNativePointer call with NullReferenceException. A pointer that
        // vtkObjectDownCast rejects makes the method throw.
        global::vtkObject *ptr = (global::vtkObject*)UnsafeNativeMethods.vtkObjectDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());

        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkTemporalDataSetCache* aout =  UnsafeNativeMethods.vtkTemporalDataSetCacheDownCast((global::vtkObjectBase *)ptr);
        // Only a failed type-specific narrowing leads to a null return; the caller must check the
        // result.
        if(aout == null)
        {
          return null;
        }
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalDataSetCache(intptr, false);
       }
     }

     public unsafe void SetCacheSize(int size)
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkTemporalDataSetCache* ptr = (global::vtkTemporalDataSetCache*)UnsafeNativeMethods.vtkTemporalDataSetCacheDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // size is passed unchecked. For example, SetCacheSize(0) or SetCacheSize(-1) reaches the
        // native setter unchanged.
        UnsafeNativeMethods.vtkTemporalDataSetCache_SetCacheSize(ptr, (int)size);
       
      }
   }

    /// <summary>
    /// disposeAlways turns true only after the native object exists and is stored. Any exception
    /// before that point makes the finally block call Dispose(true), and the exception still
    /// propagates.
    /// </summary>
    public unsafe vtkTemporalDataSetCache(): base(false)
    {
      bool disposeAlways = false;
      try
      {
        System.IntPtr tempite = new System.IntPtr((void*)UnsafeNativeMethods.vtkTemporalDataSetCache_New());
        SetNativePointer(tempite);
        disposeAlways = true;
      }
      finally
      {
        if (!disposeAlways) Dispose(true);
      }
    }

    public vtkTemporalDataSetCache([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) :  base(donothing)
    {
    }

    public vtkTemporalDataSetCache(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) :  base(native, bConst)
    {
    }

    void FreeMarshalStrings()
    {
    }

    /// <summary>
    /// Both branches forward the disposing flag to base.Dispose; this class holds nothing else to
    /// release.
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
