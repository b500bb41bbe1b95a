/*
 * Wraps the native vtkStandardPolyDataPainter, the base wrapper for
 * vtkHardwareSelectionPolyDataPainter. Besides the usual type-specific members, it adds
 * AddMultiTextureCoordsArray, which casts both the array and this object before the native call.
 * Its Dispose is the only one here that calls DisposeManaged before the base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkStandardPolyDataPainter : vtkPolyDataPainter
  {
    public unsafe  new string GetClassName()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      // The cast to this class must succeed before the name is read through the vtkObjectBase
      // entry.
      tempthis_native = Module1.vtkStandardPolyDataPainter_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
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
    public unsafe new vtkStandardPolyDataPainter NewInstance()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkStandardPolyDataPainter_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkStandardPolyDataPainter_NewInstance((global::vtkStandardPolyDataPainter*)tempthis_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkStandardPolyDataPainter(retVal, false);
    }
    
    /// <summary>
    /// First checks the pointer as a vtkObject, throwing on zero, then casts to this class and
    /// wraps that result as returned; a null o throws at GetNativePointer.
    /// </summary>
    public unsafe new static vtkStandardPolyDataPainter SafeDownCast(vtkObject o)
    {
      IntPtr temp = o.GetNativePointer();
      void* temp_native;
      temp_native = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)temp.ToPointer());
      if (temp_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkStandardPolyDataPainter_SafeDownCast((global::vtkObjectBase*)temp_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkStandardPolyDataPainter(retVal, false);
    }
    
    /// <summary>
    /// Hands a data array to the native painter. The array is cast to vtkDataArray before this
    /// object is cast, so a wrong array type throws before the painter is reached. A null arg0
    /// throws NullReferenceException at GetNativePointer.
    /// </summary>
    public unsafe  void AddMultiTextureCoordsArray(  vtkDataArray arg0)
    {
      IntPtr temp18 = arg0.GetNativePointer();
      void* arg0_native;
      arg0_native = Module1.vtkDataArray_SafeDownCast((global::vtkObjectBase*)temp18.ToPointer());
      if (arg0_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkStandardPolyDataPainter_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      Module1.vtkStandardPolyDataPainter_AddMultiTextureCoordsArray((global::vtkStandardPolyDataPainter*)tempthis_native, (global::vtkDataArray*)arg0_native);
    }
    
    /// <summary>
    /// The native painter is created and attached; if either step throws, tempOwnsInstance stays
    /// false and the finally block calls base.Dispose(true).
    /// </summary>
    public unsafe  vtkStandardPolyDataPainter() : base(false)
    {
      bool tempOwnsInstance = false;
      try {
        IntPtr temp0 = new IntPtr(Module1.vtkStandardPolyDataPainter_New());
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
    /// unchanged.
    /// </summary>
    public  vtkStandardPolyDataPainter(  [MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
    public  vtkStandardPolyDataPainter(IntPtr native,  [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
    private void DisposeManaged()
    {}
    /// <summary>
    /// DisposeManaged runs inside try with base.Dispose(true) in finally, so an exception from it
    /// cannot skip the base cleanup; the finalizer path skips DisposeManaged and calls
    /// base.Dispose(false).
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        try {
          DisposeManaged();
        } finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  }
}
