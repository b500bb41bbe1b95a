/*
 * Wraps a native CGM writer that derives from vtkPolyDataWriter and lets managed code choose how
 * it colors its output. The three SetColorMode methods take no arguments; each re-narrows
 * m_instance with the vtkCGMWriter SafeDownCast, throws ApplicationException if that returns null,
 * and forwards to one native setter, so any color state lives on the native side. Creation and
 * disposal follow the same pattern as the other wrappers: the parameterless constructor makes the
 * native object, the pointer constructor wraps an existing one, and Dispose calls the empty
 * InitEvents hook before the base cleanup.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Runtime.InteropServices;
    using global::System.ComponentModel;

public class vtkCGMWriter : vtkPolyDataWriter {
  public string GetClassName() {
    unsafe {
      global::vtkCGMWriter* rval = global::NativeMethods.vtkCGMWriter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval2 = new global::System.IntPtr((void*)global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)rval));
      return Marshal.PtrToStringAnsi(rval2);
    }
  }
  
  public vtkCGMWriter NewInstance() {
    unsafe {
      global::vtkCGMWriter* rval = global::NativeMethods.vtkCGMWriter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkCGMWriter* rval2 = global::NativeMethods.vtkCGMWriter_NewInstance(rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkCGMWriter o = new vtkCGMWriter(rval3, false);
      return o;
    }
  }
  
  public static vtkCGMWriter SafeDownCast(global::vtk.vtkObject o) {
    unsafe {
      // If o wraps no native vtkObject, the first cast yields null and the method throws before
      // the class-specific cast is tried.
      global::vtkObject* rval = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkCGMWriter* rval2 = global::NativeMethods.vtkCGMWriter_SafeDownCast((global::vtkObjectBase*)rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkCGMWriter ret = new vtkCGMWriter(rval3, false);
      return ret;
    }
  }
  
  public void SetColorModeToDefault() {
    unsafe {
      
      // The pointer is re-checked on every call rather than cached, so a wrapper whose native
      // object is of another type fails here instead of inside native code.
      global::System.IntPtr vtkCGMWriterPtr = this.m_instance;
      
      global::vtkCGMWriter* cls_vtkCGMWriterPtr = global::NativeMethods.vtkCGMWriter_SafeDownCast((global::vtkObjectBase*)vtkCGMWriterPtr.ToPointer());
      
      if(cls_vtkCGMWriterPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::NativeMethods.vtkCGMWriter_SetColorModeToDefault(cls_vtkCGMWriterPtr);
    }
  }
  
  public void SetColorModeToSpecifiedColor() {
    unsafe {
      
      global::System.IntPtr vtkCGMWriterPtr = this.m_instance;
      
      global::vtkCGMWriter* cls_vtkCGMWriterPtr = global::NativeMethods.vtkCGMWriter_SafeDownCast((global::vtkObjectBase*)vtkCGMWriterPtr.ToPointer());
      
      if(cls_vtkCGMWriterPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // No color value passes through this call; this wrapper has no member that sets one.
      global::NativeMethods.vtkCGMWriter_SetColorModeToSpecifiedColor(cls_vtkCGMWriterPtr);
    }
  }
  
  public void SetColorModeToRandomColors() {
    unsafe {
      
      global::System.IntPtr vtkCGMWriterPtr = this.m_instance;
      
      global::vtkCGMWriter* cls_vtkCGMWriterPtr = global::NativeMethods.vtkCGMWriter_SafeDownCast((global::vtkObjectBase*)vtkCGMWriterPtr.ToPointer());
      
      if(cls_vtkCGMWriterPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::NativeMethods.vtkCGMWriter_SetColorModeToRandomColors(cls_vtkCGMWriterPtr);
    }
  }
  
  public vtkCGMWriter() : base(false) {
    bool ownsRef=false;
    try {
      unsafe {
        global::System.IntPtr rval = new global::System.IntPtr((void*)(global::NativeMethods.vtkCGMWriter_New()));
        SetNativePointer(rval);
      }
      ownsRef = true;
    }
    finally
    {
      // If New or SetNativePointer throws, ownsRef is still false and Dispose(true) is called
      // before the exception propagates.
      if(!ownsRef)
        Dispose(true);
    }
  }
    
  public vtkCGMWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }
  
  public vtkCGMWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
        base.Dispose(disposing);
      }
    }
    else
      base.Dispose(disposing);
  }
}
}
