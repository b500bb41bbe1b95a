/*
 * Exposes a native base64 output stream to managed code; it derives from vtkOutputStream, so that
 * class's Write method applies here as well. Each member reads the native pointer in m_instance,
 * narrows it with the class-specific SafeDownCast, throws ApplicationException when that yields
 * null, and only then calls the native export. The parameterless constructor creates a fresh
 * native object and stores its pointer, the pointer constructor wraps an existing one, and Dispose
 * runs the empty InitEvents hook before handing cleanup to the base class.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Runtime.InteropServices;
    using global::System.ComponentModel;

public class vtkBase64OutputStream : vtkOutputStream {
  public string GetClassName() {
    unsafe {
      // Narrowing here means a pointer of the wrong native type ends in an exception rather than a
      // call through it.
      global::vtkBase64OutputStream* rval = global::NativeMethods.vtkBase64OutputStream_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval2 = new global::System.IntPtr((void*)global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)rval));
      return Marshal.PtrToStringAnsi(rval2);
    }
  }
  
  public vtkBase64OutputStream NewInstance() {
    unsafe {
      global::vtkBase64OutputStream* rval = global::NativeMethods.vtkBase64OutputStream_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkBase64OutputStream* rval2 = global::NativeMethods.vtkBase64OutputStream_NewInstance(rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      // NewInstance returns a separate wrapper around the pointer the native call produced; it is
      // not this object.
      vtkBase64OutputStream o = new vtkBase64OutputStream(rval3, false);
      return o;
    }
  }
  
  public static vtkBase64OutputStream SafeDownCast(global::vtk.vtkObject o) {
    unsafe {
      global::vtkObject* rval = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkBase64OutputStream* rval2 = global::NativeMethods.vtkBase64OutputStream_SafeDownCast((global::vtkObjectBase*)rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkBase64OutputStream ret = new vtkBase64OutputStream(rval3, false);
      return ret;
    }
  }
  
  public vtkBase64OutputStream() : base(false) {
    bool ownsRef=false;
    try {
      unsafe {
        global::System.IntPtr rval = new global::System.IntPtr((void*)(global::NativeMethods.vtkBase64OutputStream_New()));
        SetNativePointer(rval);
      }
      ownsRef = true;
    }
    finally
    {
      // ownsRef turns true only after SetNativePointer returns, so if creation or storing throws,
      // Dispose(true) runs before the exception leaves the constructor.
      if(!ownsRef)
        Dispose(true);
    }
  }
    
  public vtkBase64OutputStream([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }
  
  public vtkBase64OutputStream(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
