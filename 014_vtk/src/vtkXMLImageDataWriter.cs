/*
 * Wraps a native VTK XML writer for image data, sending each call through NativeMethods on the
 * pointer in m_instance. Each instance method casts that pointer to the writer's native type and
 * throws ApplicationException when the cast is null, so a wrapper holding an unrelated class fails
 * early. The parameterless constructor creates the native writer and releases base state if setup
 * throws. Dispose calls an empty hook and always reaches the base release.
 */
using System; 
using System.Runtime.InteropServices;
namespace vtk { 
  public class vtkXMLImageDataWriter : vtkXMLStructuredDataWriter { 
    public string GetClassName() { 
      unsafe { 
        global::vtkXMLImageDataWriter* pThis = global::NativeMethods.vtkXMLImageDataWriter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The class-name pointer is copied into a managed string through long and IntPtr; a zero
        // pointer yields null.
        long  tempReturn7 =(long)(
          global::NativeMethods.vtkObjectBase_GetClassName(
          (global::vtkObjectBase*)pThis
        ));
          IntPtr tempReturn7Ptr = new IntPtr((void*)tempReturn7);
        return Marshal.PtrToStringAnsi(tempReturn7Ptr);
      }
    }
    
    public vtkXMLImageDataWriter NewInstance() { 
      unsafe { 
        global::vtkXMLImageDataWriter* tempReturn8; 
        IntPtr pNewInstance = 
         this.m_instance;
        global::vtkXMLImageDataWriter* pThis = global::NativeMethods.vtkXMLImageDataWriter_SafeDownCast((global::vtkObjectBase*)pNewInstance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The native NewInstance call on this writer supplies the pointer that the new managed
        // wrapper holds.
        tempReturn8 = global::NativeMethods.vtkXMLImageDataWriter_NewInstance(pThis);
        IntPtr tempReturn8Ptr = new IntPtr((void*)tempReturn8);
        return new vtkXMLImageDataWriter(tempReturn8Ptr, false);
      }
    }
    
    /// <summary>
    /// A null o fails with NullReferenceException before any native call, because GetNativePointer
    /// is invoked on it directly.
    /// </summary>
    public static vtkXMLImageDataWriter SafeDownCast(vtkObject o) { 
      unsafe { 
        global::vtkXMLImageDataWriter* tempReturn9; 
        IntPtr tempReturn9Ptr;
        vtkObject tempArg0 = 
          o;
        global::vtkObject* tempArg0Native = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn9 =  
          global::NativeMethods.vtkXMLImageDataWriter_SafeDownCast((global::vtkObjectBase*)tempArg0Native);
        tempReturn9Ptr = new IntPtr((void*)tempReturn9);
        return new vtkXMLImageDataWriter(tempReturn9Ptr, false);
      }
    }
    
    /// <summary>
    /// ownsPtr guards construction: it is set only after the native writer is attached, so a throw
    /// in vtkXMLImageDataWriter_New or SetNativePointer sends the finally block to
    /// base.Dispose(true).
    /// </summary>
    public vtkXMLImageDataWriter() : base(false)  
      {
      bool ownsPtr = false;
      try
      {
        unsafe {
          IntPtr thisPtr = new IntPtr((void*)global::NativeMethods.vtkXMLImageDataWriter_New());
          SetNativePointer(thisPtr);
        }
      ownsPtr = true;
      }
      finally
      {
        if (!ownsPtr) base.Dispose(true);
      }
    }
    
    
    public vtkXMLImageDataWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {}
    
    
    public vtkXMLImageDataWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {}
    
    void myDisposing () { 
    } 
    


    ///  
    // Summary: 
    //     Release the memory allocated for the object. 
    ///  
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)  
    { 
    // Managed dispose runs the empty hook in try so the base release in finally always follows;
    // the finalizer path calls base.Dispose(false) only.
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
