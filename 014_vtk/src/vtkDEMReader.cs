/*
 * Wraps a native DEM reader derived from vtkImageAlgorithm and lets managed code set and read back
 * the reference its elevations are measured against. The two setters take no argument and each
 * select one reference on the native reader, and GetElevationReferenceAsString reports the current
 * choice as a string copied into managed memory. Every method that calls native code first narrows
 * m_instance with the vtkDEMReader SafeDownCast and throws ApplicationException when that returns
 * null. Construction and disposal match the other wrappers: the parameterless constructor makes
 * the native reader, and Dispose runs the empty InitEvents hook before base cleanup.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Runtime.InteropServices;
    using global::System.ComponentModel;

public class vtkDEMReader : vtkImageAlgorithm {
  public string GetClassName() {
    unsafe {
      global::vtkDEMReader* rval = global::NativeMethods.vtkDEMReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval2 = new global::System.IntPtr((void*)global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)rval));
      return Marshal.PtrToStringAnsi(rval2);
    }
  }
  
  public vtkDEMReader NewInstance() {
    unsafe {
      global::vtkDEMReader* rval = global::NativeMethods.vtkDEMReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDEMReader* rval2 = global::NativeMethods.vtkDEMReader_NewInstance(rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      // A new managed wrapper around the pointer NewInstance got back, distinct from this one.
      vtkDEMReader o = new vtkDEMReader(rval3, false);
      return o;
    }
  }
  
  public static vtkDEMReader SafeDownCast(global::vtk.vtkObject o) {
    unsafe {
      global::vtkObject* rval = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The class-specific cast runs on the result of the generic vtkObject cast, which has
      // already been checked for null.
      global::vtkDEMReader* rval2 = global::NativeMethods.vtkDEMReader_SafeDownCast((global::vtkObjectBase*)rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkDEMReader ret = new vtkDEMReader(rval3, false);
      return ret;
    }
  }
  
  public void SetElevationReferenceToSeaLevel() {
    unsafe {
      
      global::System.IntPtr vtkDEMReaderPtr = this.m_instance;
      
      global::vtkDEMReader* cls_vtkDEMReaderPtr = global::NativeMethods.vtkDEMReader_SafeDownCast((global::vtkObjectBase*)vtkDEMReaderPtr.ToPointer());
      
      if(cls_vtkDEMReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // No value is kept on the managed side; calling GetElevationReferenceAsString afterwards is
      // the way to read the choice back.
      global::NativeMethods.vtkDEMReader_SetElevationReferenceToSeaLevel(cls_vtkDEMReaderPtr);
    }
  }
  
  public void SetElevationReferenceToElevationBounds() {
    unsafe {
      
      global::System.IntPtr vtkDEMReaderPtr = this.m_instance;
      
      global::vtkDEMReader* cls_vtkDEMReaderPtr = global::NativeMethods.vtkDEMReader_SafeDownCast((global::vtkObjectBase*)vtkDEMReaderPtr.ToPointer());
      
      if(cls_vtkDEMReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::NativeMethods.vtkDEMReader_SetElevationReferenceToElevationBounds(cls_vtkDEMReaderPtr);
    }
  }
  
  public string GetElevationReferenceAsString() {
    unsafe {
      
      global::System.IntPtr vtkDEMReaderPtr = this.m_instance;
      
      global::vtkDEMReader* cls_vtkDEMReaderPtr = global::NativeMethods.vtkDEMReader_SafeDownCast((global::vtkObjectBase*)vtkDEMReaderPtr.ToPointer());
      
      if(cls_vtkDEMReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The native string is copied before return, so the managed result is independent of the
      // native buffer; a null native pointer gives a null string.
      global::System.IntPtr rval = new global::System.IntPtr((void*)global::NativeMethods.vtkDEMReader_GetElevationReferenceAsString(cls_vtkDEMReaderPtr));
      return Marshal.PtrToStringAnsi(rval);
    }
  }
  
  public vtkDEMReader() : base(false) {
    bool ownsRef=false;
    try {
      unsafe {
        global::System.IntPtr rval = new global::System.IntPtr((void*)(global::NativeMethods.vtkDEMReader_New()));
        SetNativePointer(rval);
      }
      ownsRef = true;
    }
    finally
    {
      // Reached with ownsRef false only if New or SetNativePointer threw; Dispose(true) then runs
      // before the exception leaves.
      if(!ownsRef)
        Dispose(true);
    }
  }
    
  public vtkDEMReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }
  
  public vtkDEMReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
  {
  }
  
  void InitEvents()
  {
  }
  
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    if(disposing)
    {
      try
      {
        InitEvents();
      }
      finally {
        // base.Dispose is in finally so it runs even if InitEvents throws.
        base.Dispose(disposing);
      }
    }
    else
      base.Dispose(disposing);
  }
}
}
