/*
 * Wraps the native vtkHardwareSelector. A renderer is attached with SetRenderer, and Select
 * returns its result as a vtkSelection wrapper. The buffer and per-prop calls forward straight to
 * native code, and no selection state is kept in managed fields. Every instance method re-casts
 * m_instance to this native class and throws ApplicationException on a zero result before any
 * class-specific call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkHardwareSelector : vtkObject
  {
    public unsafe  new string GetClassName()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      // The cast must succeed before the name is read through the generic vtkObjectBase entry.
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }            IntPtr temp;
      sbyte* temp_native;
      temp_native = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_native);
      temp = new IntPtr(temp_native);
      
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(temp); 
    }
    
    /// <summary>
    /// Asks the native selector for a new object of its class and wraps the pointer with bConst
    /// false.
    /// </summary>
    public unsafe new vtkHardwareSelector NewInstance()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkHardwareSelector_NewInstance((global::vtkHardwareSelector*)tempthis_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkHardwareSelector(retVal, false);
    }
    
    /// <summary>
    /// The pointer is checked as a vtkObject first, then cast to vtkHardwareSelector and wrapped as
    /// returned; a null o throws NullReferenceException at GetNativePointer.
    /// </summary>
    public unsafe new static vtkHardwareSelector SafeDownCast(vtkObject o)
    {
      IntPtr temp = o.GetNativePointer();
      void* temp_native;
      temp_native = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)temp.ToPointer());
      if (temp_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)temp_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkHardwareSelector(retVal, false);
    }
    
    /// <summary>
    /// The argument is cast to vtkRenderer before this object is cast, so a wrong renderer type
    /// throws before the selector is touched. A null arg0 throws NullReferenceException at
    /// GetNativePointer.
    /// </summary>
    public unsafe  void SetRenderer(  vtkRenderer arg0)
    {
      IntPtr temp17 = arg0.GetNativePointer();
      void* arg0_native;
      arg0_native = Module1.vtkRenderer_SafeDownCast((global::vtkObjectBase*)temp17.ToPointer());
      if (arg0_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      Module1.vtkHardwareSelector_SetRenderer((global::vtkHardwareSelector*)tempthis_native, (global::vtkRenderer*)arg0_native);
    }
    
    /// <summary>
    /// Runs the native selection and wraps the returned pointer as a vtkSelection with bConst
    /// false; the result is not checked for zero before wrapping.
    /// </summary>
    public unsafe  vtkSelection Select()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      void* retVal_native = Module1.vtkHardwareSelector_Select((global::vtkHardwareSelector*)tempthis_native);
      IntPtr retVal = new IntPtr(retVal_native);
      return new vtkSelection(retVal, false);
    }
    
    /// <summary>
    /// Returns the native bool result of capturing buffers, marshaled as one byte; the wrapper adds
    /// no retry or state of its own.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    public unsafe  bool CaptureBuffers()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      bool retVal = Module1.vtkHardwareSelector_CaptureBuffers((global::vtkHardwareSelector*)tempthis_native);
      return retVal;
    }
    
    /// <summary>
    /// Forwards to the native object with no arguments; nothing in the wrapper records whether
    /// buffers were captured first.
    /// </summary>
    public unsafe  void ClearBuffers()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      Module1.vtkHardwareSelector_ClearBuffers((global::vtkHardwareSelector*)tempthis_native);
    }
    
    /// <summary>
    /// Passes attribid unchanged; the wrapper applies no range check.
    /// </summary>
    public unsafe  void RenderAttributeId(  int attribid)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      Module1.vtkHardwareSelector_RenderAttributeId((global::vtkHardwareSelector*)tempthis_native, attribid);
    }
    
    /// <summary>
    /// BeginRenderProp and EndRenderProp keep no flag between calls in managed code, so pairing is
    /// not checked here.
    /// </summary>
    public unsafe  void BeginRenderProp()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      Module1.vtkHardwareSelector_BeginRenderProp((global::vtkHardwareSelector*)tempthis_native);
    }
    
    public unsafe  void EndRenderProp()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelector_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      Module1.vtkHardwareSelector_EndRenderProp((global::vtkHardwareSelector*)tempthis_native);
    }
    
    /// <summary>
    /// tempOwnsInstance turns true only after New and SetNativePointer both succeed; a failure in
    /// either runs base.Dispose(true) from the finally block.
    /// </summary>
    public unsafe  vtkHardwareSelector() : base(false)
    {
      bool tempOwnsInstance = false;
      try {
        IntPtr temp0 = new IntPtr(Module1.vtkHardwareSelector_New());
        SetNativePointer(temp0);
        tempOwnsInstance = true;
      } finally {
        if (!tempOwnsInstance) {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Neither of these constructors creates a native object; they forward their arguments to the
    /// base unchanged.
    /// </summary>
    public  vtkHardwareSelector(  [MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
    public  vtkHardwareSelector(IntPtr native,  [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
    private void DisposeManaged()
    {}
    /// <summary>
    /// Explicit disposal calls base.Dispose(true) from finally; the finalizer path calls
    /// base.Dispose(false).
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
