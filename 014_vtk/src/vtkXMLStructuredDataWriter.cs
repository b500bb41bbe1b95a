/*
 * Wraps the native VTK XML writer base for structured data, which the image-data writer derives
 * from, forwarding each call through NativeMethods on m_instance. Each instance method casts
 * m_instance to the native structured-writer type and throws ApplicationException on a null
 * result. This class has no static SafeDownCast. The parameterless constructor creates and
 * attaches a native writer, and Dispose runs an empty hook before the base release.
 */
using System; 
using System.Runtime.InteropServices;
namespace vtk { 
  public class vtkXMLStructuredDataWriter : vtkXMLWriter { 
    public string GetClassName() { 
      unsafe { 
        global::vtkXMLStructuredDataWriter* pThis = global::NativeMethods.vtkXMLStructuredDataWriter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The native class name is copied into a managed string; because the call is virtual on
        // the native side, a derived object reports its own class.
        long  tempReturn5 =(long)(
          global::NativeMethods.vtkObjectBase_GetClassName(
          (global::vtkObjectBase*)pThis
        ));
          IntPtr tempReturn5Ptr = new IntPtr((void*)tempReturn5);
        return Marshal.PtrToStringAnsi(tempReturn5Ptr);
      }
    }
    
    public vtkXMLStructuredDataWriter NewInstance() { 
      unsafe { 
        global::vtkXMLStructuredDataWriter* tempReturn6; 
        IntPtr pNewInstance = 
         this.m_instance;
        global::vtkXMLStructuredDataWriter* pThis = global::NativeMethods.vtkXMLStructuredDataWriter_SafeDownCast((global::vtkObjectBase*)pNewInstance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The wrapper is typed as vtkXMLStructuredDataWriter even if the native object is of a
        // derived class.
        tempReturn6 = global::NativeMethods.vtkXMLStructuredDataWriter_NewInstance(pThis);
        IntPtr tempReturn6Ptr = new IntPtr((void*)tempReturn6);
        return new vtkXMLStructuredDataWriter(tempReturn6Ptr, false);
      }
    }
    
    /// <summary>
    /// ownsPtr becomes true only after SetNativePointer returns; if vtkXMLStructuredDataWriter_New
    /// or the attach throws, the finally block calls base.Dispose(true).
    /// </summary>
    public vtkXMLStructuredDataWriter() : base(false)  
      {
      bool ownsPtr = false;
      try
      {
        unsafe {
          IntPtr thisPtr = new IntPtr((void*)global::NativeMethods.vtkXMLStructuredDataWriter_New());
          SetNativePointer(thisPtr);
        }
      ownsPtr = true;
      }
      finally
      {
        if (!ownsPtr) base.Dispose(true);
      }
    }
    
    
    public vtkXMLStructuredDataWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {}
    
    
    public vtkXMLStructuredDataWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {}
    
    void myDisposing () { 
    } 
    


    ///  
    // Summary: 
    //     Release the memory allocated for the object. 
    ///  
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)  
    { 
    // base.Dispose(true) sits in finally so it runs even if the hook throws; with disposing false
    // only base.Dispose(false) runs.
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
