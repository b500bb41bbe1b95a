/*
 * Wraps a native Chaco reader, an unstructured grid algorithm, and exposes the names of the arrays
 * it produces. The two static methods need no instance and call native functions directly, while
 * the two weight methods first narrow m_instance with the vtkChacoReader SafeDownCast and throw
 * ApplicationException if that returns null. Every name is copied from a native ANSI string into a
 * managed one. Construction and disposal follow the shared wrapper pattern: create or wrap a
 * native pointer, and on disposal run the empty InitEvents hook before the base cleanup.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Runtime.InteropServices;
    using global::System.ComponentModel;

public class vtkChacoReader : vtkUnstructuredGridAlgorithm {
  public string GetClassName() {
    unsafe {
      global::vtkChacoReader* rval = global::NativeMethods.vtkChacoReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval2 = new global::System.IntPtr((void*)global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)rval));
      return Marshal.PtrToStringAnsi(rval2);
    }
  }
  
  public vtkChacoReader NewInstance() {
    unsafe {
      global::vtkChacoReader* rval = global::NativeMethods.vtkChacoReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkChacoReader* rval2 = global::NativeMethods.vtkChacoReader_NewInstance(rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkChacoReader o = new vtkChacoReader(rval3, false);
      return o;
    }
  }
  
  public static vtkChacoReader SafeDownCast(global::vtk.vtkObject o) {
    unsafe {
      global::vtkObject* rval = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkChacoReader* rval2 = global::NativeMethods.vtkChacoReader_SafeDownCast((global::vtkObjectBase*)rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkChacoReader ret = new vtkChacoReader(rval3, false);
      return ret;
    }
  }
  
  /// <summary>
  /// Static, so it can be called before any reader exists; no downcast is involved.
  /// </summary>
  public static string GetGlobalElementIdArrayName() {
    unsafe {
      global::System.IntPtr ret2 = new global::System.IntPtr((void*)global::NativeMethods.vtkChacoReader_GetGlobalElementIdArrayName());
      return Marshal.PtrToStringAnsi(ret2);
    }
  }
  
  public static string GetGlobalNodeIdArrayName() {
    unsafe {
      global::System.IntPtr ret2 = new global::System.IntPtr((void*)global::NativeMethods.vtkChacoReader_GetGlobalNodeIdArrayName());
      return Marshal.PtrToStringAnsi(ret2);
    }
  }
  
  /// <summary>
  /// weight goes to native code unchanged and this wrapper does no range check on it; if the native
  /// call returns a null pointer, PtrToStringAnsi yields null.
  /// </summary>
  public string GetVertexWeightArrayName(int weight) {
    unsafe {
      
      global::System.IntPtr vtkChacoReaderPtr = this.m_instance;
      
      global::vtkChacoReader* cls_vtkChacoReaderPtr = global::NativeMethods.vtkChacoReader_SafeDownCast((global::vtkObjectBase*)vtkChacoReaderPtr.ToPointer());
      
      if(cls_vtkChacoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval = new global::System.IntPtr((void*)global::NativeMethods.vtkChacoReader_GetVertexWeightArrayName(cls_vtkChacoReaderPtr, weight));
      return Marshal.PtrToStringAnsi(rval);
    }
  }
  
  /// <summary>
  /// Same path as GetVertexWeightArrayName but for edges: GetEdgeWeightArrayName(1), for example,
  /// sends 1 unchanged to the native lookup and returns a managed copy of the name it reports.
  /// </summary>
  public string GetEdgeWeightArrayName(int weight) {
    unsafe {
      
      global::System.IntPtr vtkChacoReaderPtr = this.m_instance;
      
      global::vtkChacoReader* cls_vtkChacoReaderPtr = global::NativeMethods.vtkChacoReader_SafeDownCast((global::vtkObjectBase*)vtkChacoReaderPtr.ToPointer());
      
      if(cls_vtkChacoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval = new global::System.IntPtr((void*)global::NativeMethods.vtkChacoReader_GetEdgeWeightArrayName(cls_vtkChacoReaderPtr, weight));
      return Marshal.PtrToStringAnsi(rval);
    }
  }
  
  public vtkChacoReader() : base(false) {
    bool ownsRef=false;
    try {
      unsafe {
        global::System.IntPtr rval = new global::System.IntPtr((void*)(global::NativeMethods.vtkChacoReader_New()));
        SetNativePointer(rval);
      }
      ownsRef = true;
    }
    finally
    {
      // Reached with ownsRef false only when New or SetNativePointer threw, so Dispose(true) runs
      // before the exception escapes.
      if(!ownsRef)
        Dispose(true);
    }
  }
    
  public vtkChacoReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }
  
  /// <summary>
  /// Used by NewInstance and SafeDownCast to wrap pointers they already hold; no native object is
  /// created here.
  /// </summary>
  public vtkChacoReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
        // Kept in finally so base cleanup happens even if InitEvents throws.
        base.Dispose(disposing);
      }
    }
    else
      base.Dispose(disposing);
  }
}
}
