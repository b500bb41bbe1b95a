/*
 * Wraps a native VTK XML reader whose outputs are image data, forwarding each call through
 * NativeMethods on the pointer in m_instance. Every instance method first casts m_instance to the
 * reader's native type and throws ApplicationException when that cast is null. Output pointers
 * come back wrapped in new vtkImageData objects, and new reader pointers in new
 * vtkXMLImageDataReader objects, each built with false as the second constructor argument.
 * Construction creates the native reader, and Dispose runs an empty hook before the base release.
 */
using System; 
using System.Runtime.InteropServices;
namespace vtk { 
  public class vtkXMLImageDataReader : vtkXMLStructuredDataReader { 
    public string GetClassName() { 
      unsafe { 
        global::vtkXMLImageDataReader* pThis = global::NativeMethods.vtkXMLImageDataReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The returned char pointer goes through long to IntPtr and is copied by PtrToStringAnsi,
        // so the managed string does not depend on the native buffer afterwards; a zero pointer
        // gives null.
        long  tempReturn0 =(long)(
          global::NativeMethods.vtkObjectBase_GetClassName(
          (global::vtkObjectBase*)pThis
        ));
          IntPtr tempReturn0Ptr = new IntPtr((void*)tempReturn0);
        return Marshal.PtrToStringAnsi(tempReturn0Ptr);
      }
    }
    
    /// <summary>
    /// Returns a wrapper around the native object produced by vtkXMLImageDataReader_NewInstance,
    /// not this reader itself.
    /// </summary>
    public vtkXMLImageDataReader NewInstance() { 
      unsafe { 
        global::vtkXMLImageDataReader* tempReturn1; 
        IntPtr pNewInstance = 
         this.m_instance;
        global::vtkXMLImageDataReader* pThis = global::NativeMethods.vtkXMLImageDataReader_SafeDownCast((global::vtkObjectBase*)pNewInstance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn1 = global::NativeMethods.vtkXMLImageDataReader_NewInstance(pThis);
        IntPtr tempReturn1Ptr = new IntPtr((void*)tempReturn1);
        return new vtkXMLImageDataReader(tempReturn1Ptr, false);
      }
    }
    
    /// <summary>
    /// Two native casts run in turn: first to vtkObject, which is checked for null, then to this
    /// reader type; the second result is wrapped as returned.
    /// </summary>
    public static vtkXMLImageDataReader SafeDownCast(vtkObject o) { 
      unsafe { 
        global::vtkXMLImageDataReader* tempReturn2; 
        IntPtr tempReturn2Ptr;
        vtkObject tempArg0 = 
          o;
        global::vtkObject* tempArg0Native = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn2 =  
          global::NativeMethods.vtkXMLImageDataReader_SafeDownCast((global::vtkObjectBase*)tempArg0Native);
        tempReturn2Ptr = new IntPtr((void*)tempReturn2);
        return new vtkXMLImageDataReader(tempReturn2Ptr, false);
      }
    }
    
    /// <summary>
    /// idx goes to the native GetOutput unchanged, and every call makes a new vtkImageData wrapper
    /// even when the native pointer is the same.
    /// </summary>
    public vtkImageData GetOutput(int idx) { 
      unsafe { 
        global::vtkImageData* tempReturn3; 
        IntPtr pGetOutput = 
         this.m_instance;
        global::vtkXMLImageDataReader* pThis = global::NativeMethods.vtkXMLImageDataReader_SafeDownCast((global::vtkObjectBase*)pGetOutput.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn3 = global::NativeMethods.vtkXMLImageDataReader_GetOutput(pThis,
          idx);
        IntPtr tempReturn3Ptr = new IntPtr((void*)tempReturn3);
        return new vtkImageData(tempReturn3Ptr, false);
      }
    }
    
    /// <summary>
    /// Same as the indexed overload, but calls the native GetOutput without an index.
    /// </summary>
    public vtkImageData GetOutput() { 
      unsafe { 
        global::vtkImageData* tempReturn4; 
        IntPtr pGetOutput = 
         this.m_instance;
        global::vtkXMLImageDataReader* pThis = global::NativeMethods.vtkXMLImageDataReader_SafeDownCast((global::vtkObjectBase*)pGetOutput.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn4 = global::NativeMethods.vtkXMLImageDataReader_GetOutput(pThis);
        IntPtr tempReturn4Ptr = new IntPtr((void*)tempReturn4);
        return new vtkImageData(tempReturn4Ptr, false);
      }
    }
    
    /// <summary>
    /// The native reader is made by vtkXMLImageDataReader_New and attached with SetNativePointer,
    /// and only then is ownsPtr set; a failure in between reaches base.Dispose(true) in the finally
    /// block.
    /// </summary>
    public vtkXMLImageDataReader() : base(false)  
      {
      bool ownsPtr = false;
      try
      {
        unsafe {
          IntPtr thisPtr = new IntPtr((void*)global::NativeMethods.vtkXMLImageDataReader_New());
          SetNativePointer(thisPtr);
        }
      ownsPtr = true;
      }
      finally
      {
        if (!ownsPtr) base.Dispose(true);
      }
    }
    
    
    public vtkXMLImageDataReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {}
    
    
    /// <summary>
    /// Wraps a native pointer from elsewhere; bConst is handed to the base constructor as is.
    /// </summary>
    public vtkXMLImageDataReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {}
    
    void myDisposing () { 
    } 
    


    ///  
    // Summary: 
    //     Release the memory allocated for the object. 
    ///  
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)  
    { 
    // myDisposing runs only when disposing is true, and the finally makes base.Dispose(true) run
    // even if it throws.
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
