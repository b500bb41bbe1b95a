/*
 * Wraps the native vtkGraphicsFactory. Instance members use the same cast-then-call pattern as the
 * other wrappers. The static members take no instance and call straight into native code:
 * CreateInstance turns a class name into a wrapped object, GetRenderLibrary returns a name string,
 * and two int settings are written and read through paired Set and Get calls.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkGraphicsFactory : vtkObject
  {
    public unsafe  new string GetClassName()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      // The cast to vtkGraphicsFactory must succeed before the name is read through the
      // vtkObjectBase entry.
      tempthis_native = Module1.vtkGraphicsFactory_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }            IntPtr temp;
      sbyte* temp_native;
      temp_native = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_native);
      temp = new IntPtr(temp_native);
      
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(temp); 
    }
    
    /// <summary>
    /// Asks the native factory for a new object of its class and wraps the returned pointer with
    /// bConst false.
    /// </summary>
    public unsafe new vtkGraphicsFactory NewInstance()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGraphicsFactory_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkGraphicsFactory_NewInstance((global::vtkGraphicsFactory*)tempthis_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkGraphicsFactory(retVal, false);
    }
    
    /// <summary>
    /// Checks the pointer as a vtkObject first, then casts it to vtkGraphicsFactory and wraps that
    /// result; a null o throws at GetNativePointer.
    /// </summary>
    public unsafe new static vtkGraphicsFactory SafeDownCast(vtkObject o)
    {
      IntPtr temp = o.GetNativePointer();
      void* temp_native;
      temp_native = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)temp.ToPointer());
      if (temp_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkGraphicsFactory_SafeDownCast((global::vtkObjectBase*)temp_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkGraphicsFactory(retVal, false);
    }
    
    /// <summary>
    /// The name is copied to unmanaged ANSI memory and freed as soon as the native call returns.
    /// The result is wrapped as a plain vtkObject with bConst false and no zero check; a class's
    /// SafeDownCast gives a typed wrapper.
    /// </summary>
    public unsafe  static vtkObject CreateInstance(  string arg0)
    {
      IntPtr temp15 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(arg0);
      sbyte* arg0_native = (sbyte*) temp15.ToPointer();
      void* retVal_native = Module1.vtkGraphicsFactory_CreateInstance(arg0_native);
      IntPtr temp16 = new IntPtr(arg0_native);
      System.Runtime.InteropServices.Marshal.FreeHGlobal(temp16);
      IntPtr retVal = new IntPtr(retVal_native);
      return new vtkObject(retVal, false);
    }
    
    /// <summary>
    /// Static and instance-free; the returned native text is copied into a managed string, or null
    /// for a zero pointer.
    /// </summary>
    public unsafe  static string GetRenderLibrary()
    {
      IntPtr temp;
      sbyte* temp_native;
      temp_native = Module1.vtkGraphicsFactory_GetRenderLibrary();
      temp = new IntPtr(temp_native);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(temp); 
    }
    
    /// <summary>
    /// Passes use unchanged; no instance pointer is involved, so the setting is not tied to any
    /// vtkGraphicsFactory object, and GetUseMesaClasses reads it back.
    /// </summary>
    public unsafe  static void SetUseMesaClasses(  int use)
    {
      Module1.vtkGraphicsFactory_SetUseMesaClasses(use);
    }
    
    public unsafe  static int GetUseMesaClasses()
    {
      int retVal = Module1.vtkGraphicsFactory_GetUseMesaClasses();
      return retVal;
    }
    
    /// <summary>
    /// Same pattern as the Mesa setting: a static int passed through unchanged and read back by
    /// GetOffScreenOnlyMode.
    /// </summary>
    public unsafe  static void SetOffScreenOnlyMode(  int use)
    {
      Module1.vtkGraphicsFactory_SetOffScreenOnlyMode(use);
    }
    
    public unsafe  static int GetOffScreenOnlyMode()
    {
      int retVal = Module1.vtkGraphicsFactory_GetOffScreenOnlyMode();
      return retVal;
    }
    
    /// <summary>
    /// tempOwnsInstance turns true only after New and SetNativePointer both succeed; otherwise the
    /// finally block hands cleanup to base.Dispose(true).
    /// </summary>
    public unsafe  vtkGraphicsFactory() : base(false)
    {
      bool tempOwnsInstance = false;
      try {
        IntPtr temp0 = new IntPtr(Module1.vtkGraphicsFactory_New());
        SetNativePointer(temp0);
        tempOwnsInstance = true;
      } finally {
        if (!tempOwnsInstance) {
          base.Dispose(true);
        }
      }
    }
    public  vtkGraphicsFactory(  [MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
    public  vtkGraphicsFactory(IntPtr native,  [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
    private void DisposeManaged()
    {}
    /// <summary>
    /// base.Dispose(true) runs from finally on explicit disposal; the finalizer path goes straight
    /// to base.Dispose(false).
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        try {
        } finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  }
}
