/*
 * Wraps a native vtkTemporalShiftScale as a managed subclass of vtkTemporalDataSetAlgorithm. Only
 * type queries, instance creation and casting are exposed. Each one narrows m_instance with
 * vtkTemporalShiftScaleDownCast, throws ApplicationException on null, and calls one native entry
 * point. The default constructor creates the native object and disposes the wrapper if that fails.
 */
namespace vtk
{
  public class vtkTemporalShiftScale : vtkTemporalDataSetAlgorithm
  {
    public unsafe string GetClassName()
    {
      unsafe
      {
        global::vtkTemporalShiftScale* ptr = (global::vtkTemporalShiftScale*)UnsafeNativeMethods.vtkTemporalShiftScaleDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* aout =  UnsafeNativeMethods.vtkObject_GetClassName((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    public unsafe vtkTemporalShiftScale NewInstance()
    {
      unsafe
      {
        global::vtkTemporalShiftScale* ptr = (global::vtkTemporalShiftScale*)UnsafeNativeMethods.vtkTemporalShiftScaleDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The pointer returned by the native call goes into a fresh managed wrapper with bConst
        // false.
        global::vtkTemporalShiftScale* aout =  UnsafeNativeMethods.vtkTemporalShiftScale_NewInstance(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalShiftScale(intptr, false);
      }
       
    }

     public static unsafe vtkTemporalShiftScale SafeDownCast(vtkObject o)
     {
       unsafe
       {
        // A null o fails at the cast and GetNativePointer call with NullReferenceException. A
        // pointer that is not a vtkObject makes the method throw.
        global::vtkObject *ptr = (global::vtkObject*)UnsafeNativeMethods.vtkObjectDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());

        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The result of the type-specific narrowing is wrapped directly in a new managed object.
        global::vtkTemporalShiftScale* aout =  UnsafeNativeMethods.vtkTemporalShiftScaleDownCast((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalShiftScale(intptr, false);
       }
     }

    /// <summary>
    /// disposeAlways becomes true only after vtkTemporalShiftScale_New and SetNativePointer both
    /// succeed. Otherwise the finally block calls Dispose(true) and the exception propagates.
    /// </summary>
    public unsafe vtkTemporalShiftScale(): base(false)
    {
      bool disposeAlways = false;
      try
      {
        System.IntPtr tempite = new System.IntPtr((void*)UnsafeNativeMethods.vtkTemporalShiftScale_New());
        SetNativePointer(tempite);
        disposeAlways = true;
      }
      finally
      {
        if (!disposeAlways) Dispose(true);
      }
    }

    public vtkTemporalShiftScale([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) :  base(donothing)
    {
    }

    public vtkTemporalShiftScale(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) :  base(native, bConst)
    {
    }

    void FreeMarshalStrings()
    {
    }

    /// <summary>
    /// Both branches forward the disposing flag to the base class.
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
