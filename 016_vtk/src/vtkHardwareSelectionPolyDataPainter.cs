/*
 * Wraps the native vtkHardwareSelectionPolyDataPainter and adds no operations of its own: it
 * supplies only the type-specific GetClassName, NewInstance, SafeDownCast, construction and
 * disposal. Everything else comes from the vtkStandardPolyDataPainter wrapper it derives from.
 * Each instance method casts m_instance to this native class and throws ApplicationException on a
 * zero result.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkHardwareSelectionPolyDataPainter : vtkStandardPolyDataPainter
  {
    public unsafe  new string GetClassName()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      // Casting to this class rather than the base painter makes the call fail for a base painter
      // object that is not this subclass.
      tempthis_native = Module1.vtkHardwareSelectionPolyDataPainter_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }            IntPtr temp;
      sbyte* temp_native;
      temp_native = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_native);
      temp = new IntPtr(temp_native);
      
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(temp); 
    }
    
    /// <summary>
    /// Asks the native painter for a new object of its class and wraps the pointer with bConst
    /// false.
    /// </summary>
    public unsafe new vtkHardwareSelectionPolyDataPainter NewInstance()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkHardwareSelectionPolyDataPainter_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkHardwareSelectionPolyDataPainter_NewInstance((global::vtkHardwareSelectionPolyDataPainter*)tempthis_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkHardwareSelectionPolyDataPainter(retVal, false);
    }
    
    /// <summary>
    /// Two-step cast: first as a vtkObject, which must not be zero, then to this class, whose
    /// result is wrapped as returned; a null o throws at GetNativePointer.
    /// </summary>
    public unsafe new static vtkHardwareSelectionPolyDataPainter SafeDownCast(vtkObject o)
    {
      IntPtr temp = o.GetNativePointer();
      void* temp_native;
      temp_native = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)temp.ToPointer());
      if (temp_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkHardwareSelectionPolyDataPainter_SafeDownCast((global::vtkObjectBase*)temp_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkHardwareSelectionPolyDataPainter(retVal, false);
    }
    
    /// <summary>
    /// Creates the native painter and attaches it; if either step throws, tempOwnsInstance stays
    /// false and the finally block calls base.Dispose(true).
    /// </summary>
    public unsafe  vtkHardwareSelectionPolyDataPainter() : base(false)
    {
      bool tempOwnsInstance = false;
      try {
        IntPtr temp0 = new IntPtr(Module1.vtkHardwareSelectionPolyDataPainter_New());
        SetNativePointer(temp0);
        tempOwnsInstance = true;
      } finally {
        if (!tempOwnsInstance) {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Neither constructor creates a native object; both forward their arguments to the base
    /// constructor unchanged.
    /// </summary>
    public  vtkHardwareSelectionPolyDataPainter(  [MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
    public  vtkHardwareSelectionPolyDataPainter(IntPtr native,  [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
    private void DisposeManaged()
    {}
    /// <summary>
    /// The base cleanup sits in finally on explicit disposal, and the finalizer path calls
    /// base.Dispose(false) directly.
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
