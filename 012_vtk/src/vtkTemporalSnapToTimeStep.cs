/*
 * Wraps a native vtkTemporalSnapToTimeStep as a managed subclass of vtkTemporalDataSetAlgorithm.
 * Each method narrows m_instance with vtkTemporalSnapToTimeStepDownCast, throws
 * ApplicationException when that gives null, and forwards to one native entry point. The three
 * snap-mode setters take no arguments and differ only in the entry point they call. The default
 * constructor creates the native object and disposes itself if that fails.
 */
namespace vtk
{
  public class vtkTemporalSnapToTimeStep : vtkTemporalDataSetAlgorithm
  {
    public unsafe string GetClassName()
    {
      unsafe
      {
        // A null narrowing result means the wrapped object is not of this type, and the method
        // throws before the native call.
        global::vtkTemporalSnapToTimeStep* ptr = (global::vtkTemporalSnapToTimeStep*)UnsafeNativeMethods.vtkTemporalSnapToTimeStepDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* aout =  UnsafeNativeMethods.vtkObject_GetClassName((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    public unsafe vtkTemporalSnapToTimeStep NewInstance()
    {
      unsafe
      {
        global::vtkTemporalSnapToTimeStep* ptr = (global::vtkTemporalSnapToTimeStep*)UnsafeNativeMethods.vtkTemporalSnapToTimeStepDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The returned native pointer is wrapped in a new managed instance with bConst false.
        global::vtkTemporalSnapToTimeStep* aout =  UnsafeNativeMethods.vtkTemporalSnapToTimeStep_NewInstance(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalSnapToTimeStep(intptr, false);
      }
       
    }

     public static unsafe vtkTemporalSnapToTimeStep SafeDownCast(vtkObject o)
     {
       unsafe
       {
        // A null o fails at GetNativePointer with NullReferenceException. A pointer that
        // vtkObjectDownCast rejects makes the method throw.
        global::vtkObject *ptr = (global::vtkObject*)UnsafeNativeMethods.vtkObjectDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());

        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The pointer from the type-specific narrowing goes straight into a new managed wrapper.
        global::vtkTemporalSnapToTimeStep* aout =  UnsafeNativeMethods.vtkTemporalSnapToTimeStepDownCast((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkTemporalSnapToTimeStep(intptr, false);
       }
     }

     public unsafe void SetSnapModeToNearest()
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkTemporalSnapToTimeStep* ptr = (global::vtkTemporalSnapToTimeStep*)UnsafeNativeMethods.vtkTemporalSnapToTimeStepDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Once the downcast check has passed, the no-argument native setter for nearest snapping
        // is called.
        UnsafeNativeMethods.vtkTemporalSnapToTimeStep_SetSnapModeToNearest(ptr);
       
      }
   }

     public unsafe void SetSnapModeToNextBelowOrEqual()
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkTemporalSnapToTimeStep* ptr = (global::vtkTemporalSnapToTimeStep*)UnsafeNativeMethods.vtkTemporalSnapToTimeStepDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Same steps as SetSnapModeToNearest, using the below-or-equal entry point.
        UnsafeNativeMethods.vtkTemporalSnapToTimeStep_SetSnapModeToNextBelowOrEqual(ptr);
       
      }
   }

     public unsafe void SetSnapModeToNextAboveOrEqual()
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkTemporalSnapToTimeStep* ptr = (global::vtkTemporalSnapToTimeStep*)UnsafeNativeMethods.vtkTemporalSnapToTimeStepDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Same steps again, using the above-or-equal entry point.
        UnsafeNativeMethods.vtkTemporalSnapToTimeStep_SetSnapModeToNextAboveOrEqual(ptr);
       
      }
   }

    /// <summary>
    /// Passes false to the base bool constructor and then creates the native object. If
    /// vtkTemporalSnapToTimeStep_New or SetNativePointer throws, disposeAlways stays false and the
    /// finally block disposes the wrapper before the exception propagates.
    /// </summary>
    public unsafe vtkTemporalSnapToTimeStep(): base(false)
    {
      bool disposeAlways = false;
      try
      {
        System.IntPtr tempite = new System.IntPtr((void*)UnsafeNativeMethods.vtkTemporalSnapToTimeStep_New());
        SetNativePointer(tempite);
        disposeAlways = true;
      }
      finally
      {
        if (!disposeAlways) Dispose(true);
      }
    }

    public vtkTemporalSnapToTimeStep([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) :  base(donothing)
    {
    }

    public vtkTemporalSnapToTimeStep(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) :  base(native, bConst)
    {
    }

    void FreeMarshalStrings()
    {
    }

    /// <summary>
    /// Both branches forward the disposing flag unchanged to base.Dispose, and this class adds no
    /// cleanup of its own.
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
