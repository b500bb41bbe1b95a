/*
 * Gives managed code a handle on a native base64 utility object that derives from vtkObject. Every
 * instance member that calls native code takes the pointer held in m_instance, checks it with the
 * class-specific SafeDownCast, throws ApplicationException when the check returns null, and then
 * calls into NativeMethods. Objects come either from the parameterless constructor, which creates
 * the native instance, or from the pointer constructor, which wraps one obtained elsewhere, as
 * NewInstance and SafeDownCast do.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Runtime.InteropServices;
    using global::System.ComponentModel;

public class vtkBase64Utilities : vtkObject {
  public string GetClassName() {
    unsafe {
      global::vtkBase64Utilities* rval = global::NativeMethods.vtkBase64Utilities_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval2 = new global::System.IntPtr((void*)global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)rval));
      // PtrToStringAnsi copies the native name into a new managed string, so the returned value
      // does not refer to native memory.
      return Marshal.PtrToStringAnsi(rval2);
    }
  }
  
  public vtkBase64Utilities NewInstance() {
    unsafe {
      global::vtkBase64Utilities* rval = global::NativeMethods.vtkBase64Utilities_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkBase64Utilities* rval2 = global::NativeMethods.vtkBase64Utilities_NewInstance(rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkBase64Utilities o = new vtkBase64Utilities(rval3, false);
      return o;
    }
  }
  
  public static vtkBase64Utilities SafeDownCast(global::vtk.vtkObject o) {
    unsafe {
      // The first cast only needs o to be some native vtkObject; a null o fails earlier, with
      // NullReferenceException from GetNativePointer.
      global::vtkObject* rval = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkBase64Utilities* rval2 = global::NativeMethods.vtkBase64Utilities_SafeDownCast((global::vtkObjectBase*)rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkBase64Utilities ret = new vtkBase64Utilities(rval3, false);
      return ret;
    }
  }
  
  public vtkBase64Utilities() : base(false) {
    bool ownsRef=false;
    try {
      unsafe {
        global::System.IntPtr rval = new global::System.IntPtr((void*)(global::NativeMethods.vtkBase64Utilities_New()));
        SetNativePointer(rval);
      }
      ownsRef = true;
    }
    finally
    {
      if(!ownsRef)
        Dispose(true);
    }
  }
    
  public vtkBase64Utilities([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }
  
  public vtkBase64Utilities(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
        // base.Dispose is in the finally block so base cleanup still happens if InitEvents throws.
        base.Dispose(disposing);
      }
    }
    else
      base.Dispose(disposing);
  }
}
}
