/*
 * Wraps a native vtkTemporalInterpolator as a managed subclass of vtkTemporalDataSetAlgorithm. It
 * exposes only type queries, instance creation and casting: each call narrows m_instance with
 * vtkTemporalInterpolatorDownCast, throws ApplicationException on null, and forwards to the native
 * side. The default constructor creates the native object and disposes itself if that fails.
 */
namespace vtk
{
  public class vtkTemporalInterpolator : vtkTemporalDataSetAlgorithm
  {
    public unsafe string GetClassName()
    {
      unsafe
      {
        global::vtkTemporalInterpolator* ptr = (global::vtkTemporalInterpolator*)UnsafeNativeMethods.vtkTemporalInterpolatorDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* aout =  UnsafeNativeMethods.vtkObject_GetClassName((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    public unsafe vtkTemporalInterpolator NewInstance()
    {
      unsafe
      {
        global::vtkTemporalInterpolator* ptr = (global::vtkTemporalInterpolator*)UnsafeNativeMethods.vtkTemporalInterpolatorDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The native call returns a separate native object built from this one's narrowed pointer,
        // which is wrapped in a new managed instance with bConst false.
        global::vtkTemporalInterpolator* aout =  UnsafeNativeMethods.vtkTemporalInterpolator_NewInstance(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalInterpolator(intptr, false);
      }
       
    }

     public static unsafe vtkTemporalInterpolator SafeDownCast(vtkObject o)
     {
       unsafe
       {
        // A null o fails here with NullReferenceException. A pointer that is not a vtkObject makes
        // the method throw.
        global::vtkObject *ptr = (global::vtkObject*)UnsafeNativeMethods.vtkObjectDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());

        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkTemporalInterpolator* aout =  UnsafeNativeMethods.vtkTemporalInterpolatorDownCast((global::vtkObjectBase *)ptr);
        // Failing only the type-specific narrowing returns null instead of throwing.
        if(aout == null)
        {
          return null;
        }
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalInterpolator(intptr, false);
       }
     }

    /// <summary>
    /// The native object is created after the base bool constructor receives false. If creation or
    /// SetNativePointer throws, the finally block disposes the wrapper and the exception still
    /// propagates.
    /// </summary>
    public unsafe vtkTemporalInterpolator(): base(false)
    {
      bool disposeAlways = false;
      try
      {
        System.IntPtr tempite = new System.IntPtr((void*)UnsafeNativeMethods.vtkTemporalInterpolator_New());
        SetNativePointer(tempite);
        disposeAlways = true;
      }
      finally
      {
        if (!disposeAlways) Dispose(true);
      }
    }

    public vtkTemporalInterpolator([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) :  base(donothing)
    {
    }

    public vtkTemporalInterpolator(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) :  base(native, bConst)
    {
    }

    void FreeMarshalStrings()
    {
    }

    /// <summary>
    /// The disposing flag goes unchanged to base.Dispose in both branches.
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
