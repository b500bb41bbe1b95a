/*
 * Wraps a native vtkRIBProperty object, reached through the untyped pointer in m_instance, as a
 * managed subclass of vtkProperty. Each method first narrows m_instance with
 * vtkRIBPropertyDownCast, throws ApplicationException when that gives null, and then calls one
 * UnsafeNativeMethods entry point. The four string setters copy both arguments into unmanaged ANSI
 * buffers, pass those buffers to the native call and free them afterwards. The two getters copy
 * the C string they get back into a managed string. The default constructor creates the native
 * object and disposes the wrapper if creation fails.
 */
namespace vtk
{
  public class vtkRIBProperty : vtkProperty
  {
    public unsafe string GetClassName()
    {
      unsafe
      {
        // m_instance is untyped, so it is narrowed to the RIB property type on every call. A null
        // result means the wrapped object is not of this type, and the method throws before any
        // native call runs.
        global::vtkRIBProperty* ptr = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The class name is read through the generic vtkObject entry point on the narrowed
        // pointer. PtrToStringAnsi copies the bytes up to the first null into a new managed
        // string, and it returns null if the native pointer is zero.
        sbyte* aout =  UnsafeNativeMethods.vtkObject_GetClassName((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    public unsafe vtkRIBProperty NewInstance()
    {
      unsafe
      {
        global::vtkRIBProperty* ptr = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The native call takes this object's narrowed pointer and returns another native pointer.
        // That pointer is wrapped in a fresh managed instance through the (pointer, bConst)
        // constructor, with bConst set to false.
        global::vtkRIBProperty* aout =  UnsafeNativeMethods.vtkRIBProperty_NewInstance(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkRIBProperty(intptr, false);
      }
       
    }

     public static unsafe vtkRIBProperty SafeDownCast(vtkObject o)
     {
       unsafe
       {
        // The argument is cast to vtkObjectBase to reach its native pointer, so a null o fails
        // here with NullReferenceException. If vtkObjectDownCast rejects the pointer as not a
        // vtkObject, the method throws.
        global::vtkObject *ptr = (global::vtkObject*)UnsafeNativeMethods.vtkObjectDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());

        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The second narrowing tests for the RIB property type itself. The pointer it returns goes
        // into a new managed object, and o is left as it was.
        global::vtkRIBProperty* aout =  UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase *)ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return new vtkRIBProperty(intptr, false);
       }
     }

     public unsafe void SetVariable(string variable, string declaration)
     {
       unsafe
       {
        // Both strings are copied into separately allocated unmanaged ANSI buffers, and a and a2
        // point at them. The buffers must stay allocated until the native call below has returned.
        System.IntPtr intptr3 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(variable);
        sbyte* a = (sbyte *)intptr3.ToPointer();
        System.IntPtr intptr4 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(declaration);
        sbyte* a2 = (sbyte *)intptr4.ToPointer();
        System.IntPtr intptr2 = m_instance;
        global::vtkRIBProperty* ptr2 = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)intptr2.ToPointer());
        if(ptr2 == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The native setter receives the name and the declaration as C strings, and both buffers
        // are still live at this point.
        UnsafeNativeMethods.vtkRIBProperty_SetVariable(ptr2, a, a2);
        variable.Remove(0, variable.Length);
        System.IntPtr intptr = new System.IntPtr((void*)a);
        variable.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr));
        System.IntPtr intptr6 = new System.IntPtr((void*)a);
        // Memory from StringToHGlobalAnsi is released with FreeHGlobal. Here a holds the same
        // address as intptr3, so this frees the name buffer; the matching call through a2 frees
        // the declaration buffer.
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr6);
        declaration.Remove(0, declaration.Length);
        System.IntPtr intptr7 = new System.IntPtr((void*)a2);
        declaration.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr7));
        System.IntPtr intptr5 = new System.IntPtr((void*)a2);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr5);
       }
     }

     public unsafe void AddVariable(string variable, string declaration)
     {
       unsafe
       {
        System.IntPtr intptr3 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(variable);
        sbyte* a = (sbyte *)intptr3.ToPointer();
        System.IntPtr intptr4 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(declaration);
        sbyte* a2 = (sbyte *)intptr4.ToPointer();
        System.IntPtr intptr2 = m_instance;
        global::vtkRIBProperty* ptr2 = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)intptr2.ToPointer());
        if(ptr2 == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This follows the same steps as SetVariable and differs only in calling the native
        // AddVariable entry point.
        UnsafeNativeMethods.vtkRIBProperty_AddVariable(ptr2, a, a2);
        variable.Remove(0, variable.Length);
        System.IntPtr intptr = new System.IntPtr((void*)a);
        variable.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr));
        System.IntPtr intptr6 = new System.IntPtr((void*)a);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr6);
        declaration.Remove(0, declaration.Length);
        System.IntPtr intptr7 = new System.IntPtr((void*)a2);
        declaration.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr7));
        System.IntPtr intptr5 = new System.IntPtr((void*)a2);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr5);
       }
     }

     public unsafe string GetDeclarations()
     {
      unsafe
      {
        global::vtkRIBProperty* ptr = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The declarations come back as a native C string, which is copied into a managed one; a
        // zero pointer becomes a null result.
        sbyte* aout =  UnsafeNativeMethods.vtkRIBProperty_GetDeclarations(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

     public unsafe void SetParameter(string parameter, string value)
     {
       unsafe
       {
        // The parameter name and value are marshalled as in SetVariable. The ANSI conversion uses
        // the system code page, so characters it cannot represent are replaced in the buffers the
        // native side receives.
        System.IntPtr intptr3 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(parameter);
        sbyte* a = (sbyte *)intptr3.ToPointer();
        System.IntPtr intptr4 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(value);
        sbyte* a2 = (sbyte *)intptr4.ToPointer();
        System.IntPtr intptr2 = m_instance;
        global::vtkRIBProperty* ptr2 = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)intptr2.ToPointer());
        if(ptr2 == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        UnsafeNativeMethods.vtkRIBProperty_SetParameter(ptr2, a, a2);
        parameter.Remove(0, parameter.Length);
        System.IntPtr intptr = new System.IntPtr((void*)a);
        parameter.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr));
        System.IntPtr intptr6 = new System.IntPtr((void*)a);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr6);
        value.Remove(0, value.Length);
        System.IntPtr intptr7 = new System.IntPtr((void*)a2);
        value.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr7));
        System.IntPtr intptr5 = new System.IntPtr((void*)a2);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr5);
       }
     }

     public unsafe void AddParameter(string parameter, string value)
     {
       unsafe
       {
        System.IntPtr intptr3 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(parameter);
        sbyte* a = (sbyte *)intptr3.ToPointer();
        System.IntPtr intptr4 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(value);
        sbyte* a2 = (sbyte *)intptr4.ToPointer();
        System.IntPtr intptr2 = m_instance;
        global::vtkRIBProperty* ptr2 = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)intptr2.ToPointer());
        if(ptr2 == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        UnsafeNativeMethods.vtkRIBProperty_AddParameter(ptr2, a, a2);
        parameter.Remove(0, parameter.Length);
        System.IntPtr intptr = new System.IntPtr((void*)a);
        parameter.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr));
        System.IntPtr intptr6 = new System.IntPtr((void*)a);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr6);
        value.Remove(0, value.Length);
        System.IntPtr intptr7 = new System.IntPtr((void*)a2);
        value.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr7));
        System.IntPtr intptr5 = new System.IntPtr((void*)a2);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(intptr5);
       }
     }

     public unsafe string GetParameters()
     {
      unsafe
      {
        global::vtkRIBProperty* ptr = (global::vtkRIBProperty*)UnsafeNativeMethods.vtkRIBPropertyDownCast((global::vtkObjectBase*)m_instance.ToPointer());
        if(ptr == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The parameters are returned the same way as the declarations: the native C string is
        // copied into a managed string.
        sbyte* aout =  UnsafeNativeMethods.vtkRIBProperty_GetParameters(ptr);
        System.IntPtr intptr = new System.IntPtr((void*)aout);
        return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intptr);
      }
       
    }

    /// <summary>
    /// Passes false to the base bool constructor and then creates the native object itself.
    /// disposeAlways becomes true only after SetNativePointer succeeds. If vtkRIBProperty_New or
    /// SetNativePointer throws, the finally block calls Dispose(true) on the half-built wrapper,
    /// and the exception still propagates.
    /// </summary>
    public unsafe vtkRIBProperty(): base(false)
    {
      bool disposeAlways = false;
      try
      {
        System.IntPtr tempite = new System.IntPtr((void*)UnsafeNativeMethods.vtkRIBProperty_New());
        SetNativePointer(tempite);
        disposeAlways = true;
      }
      finally
      {
        if (!disposeAlways) Dispose(true);
      }
    }

    /// <summary>
    /// Hands its flag to the base bool constructor and creates no native object.
    /// </summary>
    public vtkRIBProperty([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) :  base(donothing)
    {
    }

    /// <summary>
    /// Wraps a native pointer that already exists, as NewInstance and SafeDownCast do with bConst
    /// false. Both values go unchanged to the base constructor.
    /// </summary>
    public vtkRIBProperty(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) :  base(native, bConst)
    {
    }

    void FreeMarshalStrings()
    {
    }

    /// <summary>
    /// Both branches forward the same disposing flag to the base class. When disposing is true, the
    /// base call sits in a finally block after an empty try, and the method then returns early.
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
