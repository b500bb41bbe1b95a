/*
 * Wraps a native VTK XML reader whose outputs are hyper-octree objects, sending each call through
 * NativeMethods on the pointer held in m_instance. Each instance method first casts that pointer
 * to the reader's native type and throws ApplicationException if the cast gives null, so a wrapper
 * holding another native class fails before any native work. Every native pointer returned is
 * wrapped in a new managed object built with the (IntPtr, bool) constructor and false. The
 * parameterless constructor creates the native reader, and Dispose runs an empty hook before
 * handing release to the base class.
 */
using System; 
using System.Runtime.InteropServices;
namespace vtk { 
  public class vtkXMLHyperOctreeReader : vtkXMLDataReader { 
    public string GetClassName() { 
      unsafe { 
        global::vtkXMLHyperOctreeReader* pThis = global::NativeMethods.vtkXMLHyperOctreeReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        // The class-name pointer is carried through long and IntPtr and copied into a managed
        // string by PtrToStringAnsi, which gives null for a zero pointer; nothing is freed here.
        long  tempReturn10 =(long)(
          global::NativeMethods.vtkObjectBase_GetClassName(
          (global::vtkObjectBase*)pThis
        ));
          IntPtr tempReturn10Ptr = new IntPtr((void*)tempReturn10);
        return Marshal.PtrToStringAnsi(tempReturn10Ptr);
      }
    }
    
    /// <summary>
    /// Asks the native reader for a new object through vtkXMLHyperOctreeReader_NewInstance and
    /// wraps the pointer it returns in a new managed wrapper.
    /// </summary>
    public vtkXMLHyperOctreeReader NewInstance() { 
      unsafe { 
        global::vtkXMLHyperOctreeReader* tempReturn11; 
        IntPtr pNewInstance = 
         this.m_instance;
        global::vtkXMLHyperOctreeReader* pThis = global::NativeMethods.vtkXMLHyperOctreeReader_SafeDownCast((global::vtkObjectBase*)pNewInstance.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn11 = global::NativeMethods.vtkXMLHyperOctreeReader_NewInstance(pThis);
        IntPtr tempReturn11Ptr = new IntPtr((void*)tempReturn11);
        return new vtkXMLHyperOctreeReader(tempReturn11Ptr, false);
      }
    }
    
    /// <summary>
    /// Static cast from any vtkObject wrapper: the native pointer is first checked as a vtkObject
    /// and then cast to this reader type; a null o fails with NullReferenceException at
    /// GetNativePointer, before any native call.
    /// </summary>
    public static vtkXMLHyperOctreeReader SafeDownCast(vtkObject o) { 
      unsafe { 
        global::vtkXMLHyperOctreeReader* tempReturn12; 
        IntPtr tempReturn12Ptr;
        vtkObject tempArg0 = 
          o;
        global::vtkObject* tempArg0Native = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)tempArg0).GetNativePointer().ToPointer());
        if (tempArg0Native == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn12 =  
          global::NativeMethods.vtkXMLHyperOctreeReader_SafeDownCast((global::vtkObjectBase*)tempArg0Native);
        tempReturn12Ptr = new IntPtr((void*)tempReturn12);
        return new vtkXMLHyperOctreeReader(tempReturn12Ptr, false);
      }
    }
    
    /// <summary>
    /// idx is passed to the native GetOutput unchanged, with no range check in managed code, and
    /// each call builds a new vtkHyperOctree wrapper around the returned pointer.
    /// </summary>
    public vtkHyperOctree GetOutput(int idx) { 
      unsafe { 
        global::vtkHyperOctree* tempReturn13; 
        IntPtr pGetOutput = 
         this.m_instance;
        global::vtkXMLHyperOctreeReader* pThis = global::NativeMethods.vtkXMLHyperOctreeReader_SafeDownCast((global::vtkObjectBase*)pGetOutput.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn13 = global::NativeMethods.vtkXMLHyperOctreeReader_GetOutput(pThis,
          idx);
        IntPtr tempReturn13Ptr = new IntPtr((void*)tempReturn13);
        return new vtkHyperOctree(tempReturn13Ptr, false);
      }
    }
    
    public vtkHyperOctree GetOutput() { 
      unsafe { 
        global::vtkHyperOctree* tempReturn14; 
        IntPtr pGetOutput = 
         this.m_instance;
        global::vtkXMLHyperOctreeReader* pThis = global::NativeMethods.vtkXMLHyperOctreeReader_SafeDownCast((global::vtkObjectBase*)pGetOutput.ToPointer());
        if (pThis == null)
      {throw new System.ApplicationException("Could not downcast pointer to native class.");}
        tempReturn14 = global::NativeMethods.vtkXMLHyperOctreeReader_GetOutput(pThis);
        IntPtr tempReturn14Ptr = new IntPtr((void*)tempReturn14);
        return new vtkHyperOctree(tempReturn14Ptr, false);
      }
    }
    
    /// <summary>
    /// ownsPtr turns true only after SetNativePointer returns, so if creating or attaching the
    /// native reader throws, the finally block calls base.Dispose(true) before the exception leaves
    /// the constructor.
    /// </summary>
    public vtkXMLHyperOctreeReader() : base(false)  
      {
      bool ownsPtr = false;
      try
      {
        unsafe {
          IntPtr thisPtr = new IntPtr((void*)global::NativeMethods.vtkXMLHyperOctreeReader_New());
          SetNativePointer(thisPtr);
        }
      ownsPtr = true;
      }
      finally
      {
        if (!ownsPtr) base.Dispose(true);
      }
    }
    
    
    public vtkXMLHyperOctreeReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {}
    
    
    /// <summary>
    /// Used for every pointer this class returns; bConst is handed to the base constructor
    /// unchanged.
    /// </summary>
    public vtkXMLHyperOctreeReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {}
    
    void myDisposing () { 
    } 
    


    ///  
    // Summary: 
    //     Release the memory allocated for the object. 
    ///  
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)  
    { 
    // On the managed path the hook runs inside try, so base.Dispose(true) still runs if the hook
    // throws; the finalizer path skips the hook.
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
