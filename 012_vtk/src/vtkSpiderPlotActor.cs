/*
 * Wraps a native vtkSpiderPlotActor as a managed subclass of vtkActor2D. Every method narrows
 * m_instance with vtkSpiderPlotActorDownCast, throws ApplicationException on null, and forwards
 * its arguments to one native entry point. SetAxisLabel copies its string into an unmanaged ANSI
 * buffer for the call and frees it afterwards. GetAxisLabel copies the returned C string into a
 * managed string. The per-axis and per-plot setters pass their index and numbers through with no
 * managed-side checks.
 */
namespace vtk
{
  public class vtkSpiderPlotActor : vtkActor2D
  {
    public unsafe string GetClassName()
    {
      unsafe
      {
        // A null narrowing result means the wrapped object is not a spider plot actor, so the
        // method throws before any native call.
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* aout =  UnsafeNativeMethods.vtkObject_GetClassName((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    public unsafe vtkSpiderPlotActor NewInstance()
    {
      unsafe
      {
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSpiderPlotActor* aout =  UnsafeNativeMethods.vtkSpiderPlotActor_NewInstance(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkSpiderPlotActor(intptr, false);
      }
       
    }

     public static unsafe vtkSpiderPlotActor SafeDownCast(vtkObject o)
     {
       unsafe
       {
        // Casting o to vtkObjectBase and calling GetNativePointer throws NullReferenceException
        // when o is null. A pointer that is not a vtkObject makes the method throw.
        global::vtkObject *ptr = (global::vtkObject*)UnsafeNativeMethods.vtkObjectDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());

        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkSpiderPlotActor* aout =  UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase *)ptr);
        // Failing only the type-specific narrowing is not an error here; the method returns null
        // so the caller can test it.
        if(aout == null)
        {
          return null;
        }
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkSpiderPlotActor(intptr, false);
       }
     }

     public unsafe void SetIndependentVariablesToColumns()
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Takes no arguments and just forwards to the native setter once the downcast check has
        // passed; SetIndependentVariablesToRows follows the same steps with its own entry point.
        UnsafeNativeMethods.vtkSpiderPlotActor_SetIndependentVariablesToColumns(ptr);
       
      }
   }

     public unsafe void SetIndependentVariablesToRows()
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        UnsafeNativeMethods.vtkSpiderPlotActor_SetIndependentVariablesToRows(ptr);
       
      }
   }

     public unsafe void SetAxisLabel(int i, string arg1)
     {
       unsafe
       {
        // The label is copied into an unmanaged ANSI buffer before the downcast, and a points at
        // that buffer for the native call.
        System.IntPtr intptr2 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(arg1);
        sbyte* a = (sbyte *)intptr2.ToPointer();
        System.IntPtr intptr = m_instance;
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // No range check on i happens in this method; the index reaches the native setter exactly
        // as the caller gave it.
        UnsafeNativeMethods.vtkSpiderPlotActor_SetAxisLabel(ptr, i, a);
        System.IntPtr intptr3 = new System.IntPtr((void*)a);
        // The ANSI buffer is freed with FreeHGlobal only after the native call has returned, so it
        // stays valid for the whole call.
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr3);
       }
     }

     public unsafe string GetAxisLabel(int i)
     {
      unsafe
      {
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The (int) cast leaves i unchanged. The returned C string is copied into a managed
        // string, and a zero pointer yields null.
        sbyte* aout =  UnsafeNativeMethods.vtkSpiderPlotActor_GetAxisLabel(ptr, (int)i);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

     public unsafe void SetAxisRange(int i, double min, double max)
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // min and max are forwarded as given, with no ordering check. For example, SetAxisRange(0,
        // 10.0, 2.0) reaches the native call as 10.0 and 2.0.
        UnsafeNativeMethods.vtkSpiderPlotActor_SetAxisRange(ptr, i, (double)min, (double)max);
       
      }
   }

     public unsafe void SetPlotColor(int i, double r, double g, 
       double b)
     {
      unsafe
      {
        System.IntPtr intptr = m_instance;
        global::vtkSpiderPlotActor* ptr = (global::vtkSpiderPlotActor*)UnsafeNativeMethods.vtkSpiderPlotActorDownCast((global::vtkObjectBase*)intptr.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The colour components are neither clamped nor validated. For example, r = 1.5 or a
        // negative g is passed to the native setter unchanged.
        UnsafeNativeMethods.vtkSpiderPlotActor_SetPlotColor(ptr, i, (double)r, 
          (double)g, 
          (double)b);
       
      }
   }

    /// <summary>
    /// Passes false to the base bool constructor and then creates the native actor. If
    /// vtkSpiderPlotActor_New or SetNativePointer throws, disposeAlways stays false and the finally
    /// block disposes the partly built wrapper before the exception propagates.
    /// </summary>
    public unsafe vtkSpiderPlotActor(): base(false)
    {
      bool disposeAlways = false;
      try
      {
        System.IntPtr tempite = new System.IntPtr((void*)UnsafeNativeMethods.vtkSpiderPlotActor_New());
        SetNativePointer(tempite);
        disposeAlways = true;
      }
      finally
      {
        if (!disposeAlways) Dispose(true);
      }
    }

    public vtkSpiderPlotActor([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) :  base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast use this constructor with
    /// bConst false.
    /// </summary>
    public vtkSpiderPlotActor(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) :  base(native, bConst)
    {
    }

    void FreeMarshalStrings()
    {
    }

    /// <summary>
    /// The disposing flag is forwarded unchanged to the base class in both branches.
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
