/*
 * Wraps a native VTK XML writer for hyper-octree data by forwarding each call through
 * NativeMethods on m_instance. Before each native call, every instance method casts m_instance to
 * the writer's native type and throws ApplicationException on a null result. The parameterless
 * constructor creates and attaches the native writer and cleans up if that fails. Dispose calls an
 * empty hook and then always reaches the base release.
 */
using System; 
using System.Runtime.InteropServices;
namespace vtk { 
  public class vtkXMLHyperOctreeWriter : vtkXMLWriter { 
    public string GetClassName() { 
      unsafe { 
        global::vtkXMLHyperOctreeWriter* pThis = global::NativeMethods.vtkXMLHyperOctreeWriter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The native char pointer is widened to long, turned into an IntPtr and copied into a
        // managed string; a zero pointer becomes null.
        long  tempReturn15 =(long)(
          global::NativeMethods.vtkObjectBase_GetClassName(
          (global::vtkObjectBase*)pThis
        ));
          IntPtr tempReturn15Ptr = new IntPtr((void*)tempReturn15);
        return Marshal.PtrToStringAnsi(tempReturn15Ptr);
      }
    }
    
    public vtkXMLHyperOctreeWriter NewInstance() { 
      unsafe { 
        global::vtkXMLHyperOctreeWriter* tempReturn16; 
        IntPtr pNewInstance = 
         this.m_instance;
        global::vtkXMLHyperOctreeWriter* pThis = global::NativeMethods.vtkXMLHyperOctreeWriter_SafeDownCast((global::vtkObjectBase*)pNewInstance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The new native object comes from the native NewInstance call on this writer and gets its
        // own wrapper built with false.
        tempReturn16 = global::NativeMethods.vtkXMLHyperOctreeWriter_NewInstance(pThis);
        IntPtr tempReturn16Ptr = new IntPtr((void*)tempReturn16);
        return new vtkXMLHyperOctreeWriter(tempReturn16Ptr, false);
      }
    }
    
    /// <summary>
    /// o must be non-null: the cast to vtkObjectBase and the GetNativePointer call come before any
    /// check, and only the vtkObject cast result is tested against null.
    /// </summary>
    public static vtkXMLHyperOctreeWriter SafeDownCast(vtkObject o) { 
      unsafe { 
        global::vtkXMLHyperOctreeWriter* tempReturn17; 
        IntPtr tempReturn17Ptr;
        vtkObject tempArg0 = 
          o;
        global::vtkObject* tempArg0Native = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn17 =  
          global::NativeMethods.vtkXMLHyperOctreeWriter_SafeDownCast((global::vtkObjectBase*)tempArg0Native);
        tempReturn17Ptr = new IntPtr((void*)tempReturn17);
        return new vtkXMLHyperOctreeWriter(tempReturn17Ptr, false);
      }
    }
    
    /// <summary>
    /// If vtkXMLHyperOctreeWriter_New or SetNativePointer throws, ownsPtr is still false and the
    /// finally block disposes the base state.
    /// </summary>
    public vtkXMLHyperOctreeWriter() : base(false)  
      {
      bool ownsPtr = false;
      try
      {
        unsafe {
          IntPtr thisPtr = new IntPtr((void*)global::NativeMethods.vtkXMLHyperOctreeWriter_New());
          SetNativePointer(thisPtr);
        }
      ownsPtr = true;
      }
      finally
      {
        if (!ownsPtr) base.Dispose(true);
      }
    }
    
    
    /// <summary>
    /// Passes donothing to the base constructor and creates no native writer itself.
    /// </summary>
    public vtkXMLHyperOctreeWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {}
    
    
    public vtkXMLHyperOctreeWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {}
    
    void myDisposing () { 
    } 
    


    ///  
    // Summary: 
    //     Release the memory allocated for the object. 
    ///  
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)  
    { 
    // The try/finally makes base.Dispose(true) run even when myDisposing throws; with disposing
    // false only base.Dispose(false) runs.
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
