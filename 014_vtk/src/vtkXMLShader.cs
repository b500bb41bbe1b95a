/*
 * Wraps a native VTK shader description taken from XML, sending each call through NativeMethods on
 * the pointer in m_instance. A caller gives it a root XML element with SetRootElement, or gets it
 * from vtkXMLMaterial's shader getters, and then reads its int attributes and its name, entry and
 * code strings. Each instance method casts m_instance to the native shader type and throws
 * ApplicationException if the cast gives null. Native strings are copied into managed strings, and
 * the static LocateFile works without any instance.
 */
using System; 
using System.Runtime.InteropServices;
namespace vtk { 
  public class vtkXMLShader : vtkObject { 
    public string GetClassName() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The class-name pointer is copied through long and IntPtr by PtrToStringAnsi; a zero
        // pointer becomes null.
        long  tempReturn28 =(long)(
          global::NativeMethods.vtkObjectBase_GetClassName(
          (global::vtkObjectBase*)pThis
        ));
          IntPtr tempReturn28Ptr = new IntPtr((void*)tempReturn28);
        return Marshal.PtrToStringAnsi(tempReturn28Ptr);
      }
    }
    
    public vtkXMLShader NewInstance() { 
      unsafe { 
        global::vtkXMLShader* tempReturn29; 
        IntPtr pNewInstance = 
         this.m_instance;
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)pNewInstance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // Wraps the pointer from the native NewInstance call in a new vtkXMLShader.
        tempReturn29 = global::NativeMethods.vtkXMLShader_NewInstance(pThis);
        IntPtr tempReturn29Ptr = new IntPtr((void*)tempReturn29);
        return new vtkXMLShader(tempReturn29Ptr, false);
      }
    }
    
    /// <summary>
    /// Only the first native cast, to vtkObject, is null-checked before the shader-type cast; a
    /// null o throws NullReferenceException at GetNativePointer.
    /// </summary>
    public static vtkXMLShader SafeDownCast(vtkObject o) { 
      unsafe { 
        global::vtkXMLShader* tempReturn30; 
        IntPtr tempReturn30Ptr;
        vtkObject tempArg0 = 
          o;
        global::vtkObject* tempArg0Native = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn30 =  
          global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)tempArg0Native);
        tempReturn30Ptr = new IntPtr((void*)tempReturn30);
        return new vtkXMLShader(tempReturn30Ptr, false);
      }
    }
    
    /// <summary>
    /// The element is cast and checked before this shader's pointer, so a wrong element type throws
    /// first; a null arg0 throws NullReferenceException.
    /// </summary>
    public void SetRootElement(vtkXMLDataElement arg0) { 
      unsafe { 
        vtkXMLDataElement tempArg0 = 
          arg0;
        global::vtkXMLDataElement* tempArg0Native = global::NativeMethods.vtkXMLDataElement_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        global::NativeMethods.vtkXMLShader_SetRootElement(pThis,
          tempArg0Native);
      }
    }
    
    /// <summary>
    /// GetLanguage, GetScope, GetLocation and GetStyle each return the native int unchanged, with
    /// no managed mapping.
    /// </summary>
    public int GetLanguage() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLShader_GetLanguage(pThis);
      }
    }
    
    public int GetScope() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLShader_GetScope(pThis);
      }
    }
    
    public int GetLocation() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLShader_GetLocation(pThis);
      }
    }
    
    public int GetStyle() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLShader_GetStyle(pThis);
      }
    }
    
    /// <summary>
    /// GetName, GetEntry and GetCode copy the native char pointer into a new managed string on each
    /// call; a zero pointer gives null rather than an empty string.
    /// </summary>
    public string GetName() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        long  tempReturn33 =(long)(
          global::NativeMethods.vtkXMLShader_GetName(
          pThis
        ));
          IntPtr tempReturn33Ptr = new IntPtr((void*)tempReturn33);
        return Marshal.PtrToStringAnsi(tempReturn33Ptr);
      }
    }
    
    public string GetEntry() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        long  tempReturn34 =(long)(
          global::NativeMethods.vtkXMLShader_GetEntry(
          pThis
        ));
          IntPtr tempReturn34Ptr = new IntPtr((void*)tempReturn34);
        return Marshal.PtrToStringAnsi(tempReturn34Ptr);
      }
    }
    
    public string GetCode() { 
      unsafe { 
        global::vtkXMLShader* pThis = global::NativeMethods.vtkXMLShader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        long  tempReturn35 =(long)(
          global::NativeMethods.vtkXMLShader_GetCode(
          pThis
        ));
          IntPtr tempReturn35Ptr = new IntPtr((void*)tempReturn35);
        return Marshal.PtrToStringAnsi(tempReturn35Ptr);
      }
    }
    
    /// <summary>
    /// filename is copied into an unmanaged ANSI buffer for the native call, and that buffer is
    /// freed before the result is read. The result pointer is then copied into a managed string,
    /// which is null when the native call returns zero.
    /// </summary>
    public static string LocateFile(string filename) { 
      unsafe { 
        sbyte* tempReturn36; 
        IntPtr  tempArg0ptr = Marshal.StringToHGlobalAnsi(filename);
        sbyte*  tempArg0 = (sbyte*)tempArg0ptr.ToPointer();
        tempReturn36 =  
          global::NativeMethods.vtkXMLShader_LocateFile(tempArg0);
        IntPtr tempArg0freeptr = new IntPtr((void*)tempArg0);
        Marshal.FreeHGlobal(tempArg0freeptr);
          IntPtr tempReturn36Ptr = new IntPtr((void*)tempReturn36);
         string result =
        Marshal.PtrToStringAnsi(tempReturn36Ptr);
        return result;
      }
    }
    
    /// <summary>
    /// A throw in vtkXMLShader_New or SetNativePointer leaves ownsPtr false, so the finally block
    /// calls base.Dispose(true).
    /// </summary>
    public vtkXMLShader() : base(false)  
      {
      bool ownsPtr = false;
      try
      {
        unsafe {
          IntPtr thisPtr = new IntPtr((void*)global::NativeMethods.vtkXMLShader_New());
          SetNativePointer(thisPtr);
        }
      ownsPtr = true;
      }
      finally
      {
        if (!ownsPtr) base.Dispose(true);
      }
    }
    
    
    public vtkXMLShader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {}
    
    
    /// <summary>
    /// Used for every shader pointer returned here and by vtkXMLMaterial; bConst goes to the base
    /// constructor unchanged.
    /// </summary>
    public vtkXMLShader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {}
    
    void myDisposing () { 
    } 
    


    ///  
    // Summary: 
    //     Release the memory allocated for the object. 
    ///  
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)  
    { 
    // On the managed path the empty hook runs first and the finally always calls
    // base.Dispose(true); the finalizer path only calls base.Dispose(false).
    if (disposing)  
    {  
    try 
    { 
    myDisposing();  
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
    } 
    } 
