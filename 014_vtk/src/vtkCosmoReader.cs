/*
 * Wraps a native Cosmo reader derived from vtkUnstructuredGridAlgorithm and lets managed code set
 * the byte order, select point arrays and fetch the resulting unstructured grid. Every instance
 * method that calls native code starts the same way: it narrows m_instance with the vtkCosmoReader
 * SafeDownCast and throws ApplicationException if that returns null. The array methods work
 * together: GetNumberOfPointArrays and GetPointArrayName look arrays up by index, Get and
 * SetPointArrayStatus address them by name, and EnableAllPointArrays or DisableAllPointArrays
 * switch them all at once. String arguments are copied into unmanaged ANSI memory for the native
 * call, and that memory is released after the call returns.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Runtime.InteropServices;
    using global::System.ComponentModel;

public class vtkCosmoReader : vtkUnstructuredGridAlgorithm {
  public string GetClassName() {
    unsafe {
      global::vtkCosmoReader* rval = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval2 = new global::System.IntPtr((void*)global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)rval));
      return Marshal.PtrToStringAnsi(rval2);
    }
  }
  
  public vtkCosmoReader NewInstance() {
    unsafe {
      global::vtkCosmoReader* rval = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkCosmoReader* rval2 = global::NativeMethods.vtkCosmoReader_NewInstance(rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkCosmoReader o = new vtkCosmoReader(rval3, false);
      return o;
    }
  }
  
  public static vtkCosmoReader SafeDownCast(global::vtk.vtkObject o) {
    unsafe {
      // A null o throws NullReferenceException at GetNativePointer before any native call.
      global::vtkObject* rval = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      
      if(rval == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkCosmoReader* rval2 = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)rval);
      global::System.IntPtr rval3 = new global::System.IntPtr((void*)(rval2));
      vtkCosmoReader ret = new vtkCosmoReader(rval3, false);
      return ret;
    }
  }
  
  /// <summary>
  /// index is passed unchanged to the native GetOutput; each call builds a new wrapper around the
  /// returned pointer, so no wrapper is cached between calls.
  /// </summary>
  public vtkUnstructuredGrid GetOutput(int index) {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGrid* rval = global::NativeMethods.vtkCosmoReader_GetOutput(cls_vtkCosmoReaderPtr, index);

      global::System.IntPtr rval2 = new global::System.IntPtr((void*)(rval));
      // The grid wrapper is created with bConst false, the same flag NewInstance and SafeDownCast
      // use.
      vtkUnstructuredGrid ret = new vtkUnstructuredGrid(rval2, false);
      return ret;
    }
  }
  
  /// <summary>
  /// Calls the native GetOutput overload that takes no index instead of supplying an index itself.
  /// </summary>
  public vtkUnstructuredGrid GetOutput() {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkUnstructuredGrid* rval = global::NativeMethods.vtkCosmoReader_GetOutput(cls_vtkCosmoReaderPtr);

      global::System.IntPtr rval2 = new global::System.IntPtr((void*)(rval));
      vtkUnstructuredGrid ret = new vtkUnstructuredGrid(rval2, false);
      return ret;
    }
  }
  
  /// <summary>
  /// The byte-order setters take no argument; the chosen order is held on the native reader, not in
  /// this wrapper.
  /// </summary>
  public void SetByteOrderToBigEndian() {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::NativeMethods.vtkCosmoReader_SetByteOrderToBigEndian(cls_vtkCosmoReaderPtr);
    }
  }
  
  public void SetByteOrderToLittleEndian() {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::NativeMethods.vtkCosmoReader_SetByteOrderToLittleEndian(cls_vtkCosmoReaderPtr);
    }
  }
  
  /// <summary>
  /// Passes nothing and returns nothing; whatever range it computes stays in the native object.
  /// </summary>
  public void ComputeDefaultRange() {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::NativeMethods.vtkCosmoReader_ComputeDefaultRange(cls_vtkCosmoReaderPtr);
    }
  }
  
  /// <summary>
  /// The count comes back unchanged from native code; this wrapper keeps no list of arrays of its
  /// own.
  /// </summary>
  public int GetNumberOfPointArrays() {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      int rval = global::NativeMethods.vtkCosmoReader_GetNumberOfPointArrays(cls_vtkCosmoReaderPtr);
      return rval;
    }
  }
  
  /// <summary>
  /// index reaches native code without a range check here; a null native result becomes a null
  /// string.
  /// </summary>
  public string GetPointArrayName(int index) {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr rval = new global::System.IntPtr((void*)global::NativeMethods.vtkCosmoReader_GetPointArrayName(cls_vtkCosmoReaderPtr, index));
      return Marshal.PtrToStringAnsi(rval);
    }
  }
  
  public int GetPointArrayStatus(string name) {
    unsafe {
      
      // StringToHGlobalAnsi copies name into newly allocated unmanaged memory with a terminating
      // null, because the native call takes a char pointer; a null name yields a zero pointer.
      global::System.IntPtr p = Marshal.StringToHGlobalAnsi(name);
// The same unmanaged address, viewed as the sbyte pointer the native signature expects.
sbyte* name_sbyte_ptr = (sbyte*)p.ToPointer();
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      int rval = global::NativeMethods.vtkCosmoReader_GetPointArrayStatus(cls_vtkCosmoReaderPtr, name_sbyte_ptr);
      // The buffer is freed only after the native call returns, since native code reads it during
      // the call; the freed address is the same one p holds.
      global::System.IntPtr name_sbyte_ptr_to_free = new global::System.IntPtr((void*)name_sbyte_ptr);  Marshal.FreeHGlobal(name_sbyte_ptr_to_free);
      return rval;
    }
  }
  
  public void SetPointArrayStatus(string name, int status) {
    unsafe {
      
      global::System.IntPtr p = Marshal.StringToHGlobalAnsi(name);
sbyte* name_sbyte_ptr = (sbyte*)p.ToPointer();
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // status is forwarded as given; SetPointArrayStatus("x", 0), for example, sends a two-byte
      // buffer holding x and a null, together with 0, to native code.
      global::NativeMethods.vtkCosmoReader_SetPointArrayStatus(cls_vtkCosmoReaderPtr, name_sbyte_ptr, status);
      // FreeHGlobal accepts a zero pointer, so a null name also passes through this release.
      global::System.IntPtr name_sbyte_ptr_to_free = new global::System.IntPtr((void*)name_sbyte_ptr);  Marshal.FreeHGlobal(name_sbyte_ptr_to_free);
    }
  }
  
  public void DisableAllPointArrays() {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Acts on all arrays at once, without needing names from GetPointArrayName.
      global::NativeMethods.vtkCosmoReader_DisableAllPointArrays(cls_vtkCosmoReaderPtr);
    }
  }
  
  public void EnableAllPointArrays() {
    unsafe {
      
      global::System.IntPtr vtkCosmoReaderPtr = this.m_instance;
      
      global::vtkCosmoReader* cls_vtkCosmoReaderPtr = global::NativeMethods.vtkCosmoReader_SafeDownCast((global::vtkObjectBase*)vtkCosmoReaderPtr.ToPointer());
      
      if(cls_vtkCosmoReaderPtr == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::NativeMethods.vtkCosmoReader_EnableAllPointArrays(cls_vtkCosmoReaderPtr);
    }
  }
  
  public vtkCosmoReader() : base(false) {
    bool ownsRef=false;
    try {
      unsafe {
        global::System.IntPtr rval = new global::System.IntPtr((void*)(global::NativeMethods.vtkCosmoReader_New()));
        SetNativePointer(rval);
      }
      ownsRef = true;
    }
    finally
    {
      // ownsRef is set only after the pointer is stored, so a throw from New or SetNativePointer
      // leads to Dispose(true) before the exception escapes.
      if(!ownsRef)
        Dispose(true);
    }
  }
    
  public vtkCosmoReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }
  
  /// <summary>
  /// Wraps a pointer already held; NewInstance and SafeDownCast use it with bConst false.
  /// </summary>
  public vtkCosmoReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
        // In finally so base cleanup runs even if InitEvents throws.
        base.Dispose(disposing);
      }
    }
    else
      base.Dispose(disposing);
  }
}
}
