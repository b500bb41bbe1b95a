/*
 * Wraps a native output stream derived from vtkObject; vtkBase64OutputStream derives from it and
 * inherits Write. Write copies a managed string into unmanaged ANSI memory, passes that buffer
 * with the caller's length to the native stream, frees the buffer, and returns the native int
 * result. As in the other wrappers, each native call is preceded by a vtkOutputStream SafeDownCast
 * of m_instance that throws ApplicationException on null.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Runtime.InteropServices;
    using global::System.ComponentModel;

public class vtkOutputStream : vtkObject {
  public string GetClassName() {
    unsafe {
      global::vtkOutputStream* rval = global::NativeMethods.vtkOutputStream_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval2 = new global::System.IntPtr((void*)global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)rval));
      return Marshal.PtrToStringAnsi(rval2);
    }
  }
  
  public vtkOutputStream NewInstance() {
    unsafe {
      global::vtkOutputStream* rval = global::NativeMethods.vtkOutputStream_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkOutputStream* rval2 = global::NativeMethods.vtkOutputStream_NewInstance(rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkOutputStream o = new vtkOutputStream(rval3, false);
      return o;
    }
  }
  
  public static vtkOutputStream SafeDownCast(global::vtk.vtkObject o) {
    unsafe {
      global::vtkObject* rval = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkOutputStream* rval2 = global::NativeMethods.vtkOutputStream_SafeDownCast((global::vtkObjectBase*)rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkOutputStream ret = new vtkOutputStream(rval3, false);
      return ret;
    }
  }
  
  /// <summary>
  /// length is passed separately from the string and is not checked against it here; Write("abcd",
  /// 2), for example, still copies all four characters plus a terminating null into a five-byte
  /// buffer and hands native code the count 2.
  /// </summary>
  public int Write(string data, uint length) {
    unsafe {
      
      global::System.IntPtr p = Marshal.StringToHGlobalAnsi(data);
sbyte* data_sbyte_ptr = (sbyte*)p.ToPointer();
      global::System.IntPtr vtkOutputStreamPtr = this.m_instance;
      
      global::vtkOutputStream* cls_vtkOutputStreamPtr = global::NativeMethods.vtkOutputStream_SafeDownCast((global::vtkObjectBase*)vtkOutputStreamPtr.ToPointer());
      
      if(cls_vtkOutputStreamPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      int rval = global::NativeMethods.vtkOutputStream_Write(cls_vtkOutputStreamPtr, data_sbyte_ptr, length);
      // Freed after the native call returns because the stream reads the buffer during the call;
      // the result is returned only after freeing.
      global::System.IntPtr data_sbyte_ptr_to_free = new global::System.IntPtr((void*)data_sbyte_ptr);  Marshal.FreeHGlobal(data_sbyte_ptr_to_free);
      return rval;
    }
  }
  
  public vtkOutputStream() : base(false) {
    bool ownsRef=false;
    try {
      unsafe {
        global::System.IntPtr rval = new global::System.IntPtr((void*)(global::NativeMethods.vtkOutputStream_New()));
        SetNativePointer(rval);
      }
      ownsRef = true;
    }
    finally
    {
      // ownsRef stays false only when New or SetNativePointer threw, in which case Dispose(true)
      // runs before the exception propagates.
      if(!ownsRef)
        Dispose(true);
    }
  }
    
  public vtkOutputStream([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }
  
  public vtkOutputStream(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
        // Kept in finally so base cleanup is not skipped if InitEvents throws.
        base.Dispose(disposing);
      }
    }
    else
      base.Dispose(disposing);
  }
}
}
