/*
 * Wraps a native VTK material object read from XML, sending each call through NativeMethods on the
 * pointer in m_instance. A caller can build one by name through the static CreateInstance, or
 * create it empty and set its root XML element with SetRootElement. The caller then reads counts
 * of properties, textures and vertex and fragment shaders, and fetches each item by index. Each
 * instance method casts m_instance to the native material type and throws ApplicationException if
 * that cast is null. Returned elements and shaders are wrapped in new managed objects built with
 * false, and Dispose runs an empty hook before the base release.
 */
using System; 
using System.Runtime.InteropServices;
namespace vtk { 
  public class vtkXMLMaterial : vtkObject { 
    public string GetClassName() { 
      unsafe { 
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The native class name is copied into a managed string through long and IntPtr; a zero
        // pointer gives null.
        long  tempReturn18 =(long)(
          global::NativeMethods.vtkObjectBase_GetClassName(
          (global::vtkObjectBase*)pThis
        ));
          IntPtr tempReturn18Ptr = new IntPtr((void*)tempReturn18);
        return Marshal.PtrToStringAnsi(tempReturn18Ptr);
      }
    }
    
    public vtkXMLMaterial NewInstance() { 
      unsafe { 
        global::vtkXMLMaterial* tempReturn19; 
        IntPtr pNewInstance = 
         this.m_instance;
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)pNewInstance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // Wraps the pointer from the native NewInstance call in a new vtkXMLMaterial.
        tempReturn19 = global::NativeMethods.vtkXMLMaterial_NewInstance(pThis);
        IntPtr tempReturn19Ptr = new IntPtr((void*)tempReturn19);
        return new vtkXMLMaterial(tempReturn19Ptr, false);
      }
    }
    
    /// <summary>
    /// o is cast first to a native vtkObject, and a null result throws; only then is the pointer
    /// cast to the material type. A null o throws NullReferenceException at GetNativePointer.
    /// </summary>
    public static vtkXMLMaterial SafeDownCast(vtkObject o) { 
      unsafe { 
        global::vtkXMLMaterial* tempReturn20; 
        IntPtr tempReturn20Ptr;
        vtkObject tempArg0 = 
          o;
        global::vtkObject* tempArg0Native = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn20 =  
          global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)tempArg0Native);
        tempReturn20Ptr = new IntPtr((void*)tempReturn20);
        return new vtkXMLMaterial(tempReturn20Ptr, false);
      }
    }
    
    /// <summary>
    /// Static factory needing no existing material: name is copied into an ANSI buffer in unmanaged
    /// memory, passed to the native CreateInstance, and freed right after the call returns. The
    /// returned pointer is wrapped in a new vtkXMLMaterial.
    /// </summary>
    public static vtkXMLMaterial CreateInstance(string name) { 
      unsafe { 
        global::vtkXMLMaterial* tempReturn21; 
        IntPtr tempReturn21Ptr;
        IntPtr  tempArg0ptr = Marshal.StringToHGlobalAnsi(name);
        sbyte*  tempArg0 = (sbyte*)tempArg0ptr.ToPointer();
        tempReturn21 =  
          global::NativeMethods.vtkXMLMaterial_CreateInstance(tempArg0);
        // The buffer is freed through a pointer rebuilt from tempArg0, which holds the same
        // address StringToHGlobalAnsi returned.
        IntPtr tempArg0freeptr = new IntPtr((void*)tempArg0);
        Marshal.FreeHGlobal(tempArg0freeptr);
        tempReturn21Ptr = new IntPtr((void*)tempReturn21);
        return new vtkXMLMaterial(tempReturn21Ptr, false);
      }
    }
    
    /// <summary>
    /// Returns the native count as is; the indexed getters below take ids from this kind of count.
    /// </summary>
    public int GetNumberOfProperties() { 
      unsafe { 
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLMaterial_GetNumberOfProperties(pThis);
      }
    }
    
    public int GetNumberOfTextures() { 
      unsafe { 
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLMaterial_GetNumberOfTextures(pThis);
      }
    }
    
    public int GetNumberOfVertexShaders() { 
      unsafe { 
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLMaterial_GetNumberOfVertexShaders(pThis);
      }
    }
    
    public int GetNumberOfFragmentShaders() { 
      unsafe { 
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLMaterial_GetNumberOfFragmentShaders(pThis);
      }
    }
    
    /// <summary>
    /// id is passed to the native call unchanged, with no managed range check against
    /// GetNumberOfProperties; each call builds a new vtkXMLDataElement wrapper.
    /// </summary>
    public vtkXMLDataElement GetProperty(int id) { 
      unsafe { 
        global::vtkXMLDataElement* tempReturn24; 
        IntPtr pGetProperty = 
         this.m_instance;
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)pGetProperty.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn24 = global::NativeMethods.vtkXMLMaterial_GetProperty(pThis,
          id);
        IntPtr tempReturn24Ptr = new IntPtr((void*)tempReturn24);
        return new vtkXMLDataElement(tempReturn24Ptr, false);
      }
    }
    
    /// <summary>
    /// Same pattern as GetProperty, with ids matching GetNumberOfTextures.
    /// </summary>
    public vtkXMLDataElement GetTexture(int id) { 
      unsafe { 
        global::vtkXMLDataElement* tempReturn25; 
        IntPtr pGetTexture = 
         this.m_instance;
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)pGetTexture.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn25 = global::NativeMethods.vtkXMLMaterial_GetTexture(pThis,
          id);
        IntPtr tempReturn25Ptr = new IntPtr((void*)tempReturn25);
        return new vtkXMLDataElement(tempReturn25Ptr, false);
      }
    }
    
    /// <summary>
    /// id matches GetNumberOfVertexShaders, and the result is wrapped as a vtkXMLShader, so its
    /// language, scope and code can be read through that class.
    /// </summary>
    public vtkXMLShader GetVertexShader(int id) { 
      unsafe { 
        global::vtkXMLShader* tempReturn26; 
        IntPtr pGetVertexShader = 
         this.m_instance;
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)pGetVertexShader.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn26 = global::NativeMethods.vtkXMLMaterial_GetVertexShader(pThis,
          id);
        IntPtr tempReturn26Ptr = new IntPtr((void*)tempReturn26);
        return new vtkXMLShader(tempReturn26Ptr, false);
      }
    }
    
    /// <summary>
    /// id matches GetNumberOfFragmentShaders, and the result is wrapped as a new vtkXMLShader.
    /// </summary>
    public vtkXMLShader GetFragmentShader(int id) { 
      unsafe { 
        global::vtkXMLShader* tempReturn27; 
        IntPtr pGetFragmentShader = 
         this.m_instance;
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)pGetFragmentShader.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn27 = global::NativeMethods.vtkXMLMaterial_GetFragmentShader(pThis,
          id);
        IntPtr tempReturn27Ptr = new IntPtr((void*)tempReturn27);
        return new vtkXMLShader(tempReturn27Ptr, false);
      }
    }
    
    /// <summary>
    /// The argument is cast and null-checked before this material's own pointer, so a bad element
    /// throws before m_instance is checked; a null arg0 throws NullReferenceException at
    /// GetNativePointer.
    /// </summary>
    public void SetRootElement(vtkXMLDataElement arg0) { 
      unsafe { 
        vtkXMLDataElement tempArg0 = 
          arg0;
        global::vtkXMLDataElement* tempArg0Native = global::NativeMethods.vtkXMLDataElement_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        global::NativeMethods.vtkXMLMaterial_SetRootElement(pThis,
          tempArg0Native);
      }
    }
    
    /// <summary>
    /// Returns the native int as is, with no conversion to an enum in managed code.
    /// </summary>
    public int GetShaderLanguage() { 
      unsafe { 
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLMaterial_GetShaderLanguage(pThis);
      }
    }
    
    /// <summary>
    /// Like GetShaderLanguage, this passes the native int through unchanged.
    /// </summary>
    public int GetShaderStyle() { 
      unsafe { 
        global::vtkXMLMaterial* pThis = global::NativeMethods.vtkXMLMaterial_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        return 
        global::NativeMethods.vtkXMLMaterial_GetShaderStyle(pThis);
      }
    }
    
    /// <summary>
    /// ownsPtr is set only after the native material is created and attached, so a throw in
    /// vtkXMLMaterial_New or SetNativePointer makes the finally block call base.Dispose(true).
    /// </summary>
    public vtkXMLMaterial() : base(false)  
      {
      bool ownsPtr = false;
      try
      {
        unsafe {
          IntPtr thisPtr = new IntPtr((void*)global::NativeMethods.vtkXMLMaterial_New());
          SetNativePointer(thisPtr);
        }
      ownsPtr = true;
      }
      finally
      {
        if (!ownsPtr) base.Dispose(true);
      }
    }
    
    
    public vtkXMLMaterial([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {}
    
    
    /// <summary>
    /// Every wrapper returned above is built here, with bConst passed on to the base constructor.
    /// </summary>
    public vtkXMLMaterial(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {}
    
    void myDisposing () { 
    } 
    


    ///  
    // Summary: 
    //     Release the memory allocated for the object. 
    ///  
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)  
    { 
    // The finally makes the base release run even if the hook throws; when disposing is false the
    // hook is skipped.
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
