/*
 * Wraps a native dynamic-loader object for managed code. Each method calls a Module1 entry point,
 * turns the returned pointer into an IntPtr, and then either copies it into a string or wraps it
 * in a new managed object. The constructors either create the native object or adopt an existing
 * pointer.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

/**
 * @class   vtkDynamicLoader
 * @brief   A portable interface to dynamically loaded libraries.
 *
 *
 * vtkDynamicLoader provides a portable interface to programs for loading
 * libraries and looking up symbols in them.
*/
public class vtkDynamicLoader : vtkObject {
  public string GetClassName()
  {
    IntPtr ptr;
    unsafe {
      sbyte* name = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)Module1.vtkDynamicLoader_h_solo(m_instance));
      ptr = new IntPtr(name);
    }
    // PtrToStringAnsi copies the native characters into a new managed string, so the result does
    // not depend on the native buffer; a zero pointer gives null.
    return Marshal.PtrToStringAnsi(ptr);
  }
  public vtkDynamicLoader NewInstance()
  {
    IntPtr ptr;
    unsafe {
      global::vtkDynamicLoader* result = Module1.vtkDynamicLoader_NewInstance_02(Module1.vtkDynamicLoader_h_solo(m_instance));
      ptr = new IntPtr(result);
    }
    return new vtkDynamicLoader(ptr, false);
  }
   public new static vtkDynamicLoader SafeDownCast(vtkObject o)
  {
    IntPtr ptr;
    unsafe {
      global::vtkDynamicLoader* result = Module1.vtkDynamicLoader_SafeDownCast_03((global::vtkObjectBase*)Module1.vtkObjectBase_vtkObject_h_solo(o.GetNativePointer()));
      ptr = new IntPtr(result);
    }
    return new vtkDynamicLoader(ptr, false);
  }
   public static string LibPrefix()
  {
    IntPtr ptr;
    unsafe {
      sbyte* name = Module1.vtkDynamicLoader_LibPrefix_04();
      ptr = new IntPtr(name);
    }
    return Marshal.PtrToStringAnsi(ptr);
  }
   public static string LibExtension()
  {
    IntPtr ptr;
    unsafe {
      sbyte* name = Module1.vtkDynamicLoader_LibExtension_05();
      ptr = new IntPtr(name);
    }
    return Marshal.PtrToStringAnsi(ptr);
  }
   public static string LastError()
  {
    IntPtr ptr;
    unsafe {
      sbyte* name = Module1.vtkDynamicLoader_LastError_06();
      ptr = new IntPtr(name);
    }
    return Marshal.PtrToStringAnsi(ptr);
  }
    public vtkDynamicLoader()
      : base(false) {
      
      IntPtr ptr;
      bool err = false;
      try {
        unsafe {
          global::vtkDynamicLoader* result = Module1.vtkDynamicLoader_vtkDynamicLoader_07();
          ptr = new IntPtr(result);
        }
        SetNativePointer(ptr);
        // The flag becomes true only once the native object exists and is stored; if either step
        // throws, the finally block disposes the partly built object.
        err = true;
      }
      finally{
        if (!err)
        {
          base.Dispose(true);
        }
      }
    }
    public vtkDynamicLoader(bool donothing) : base(donothing) {}
    public vtkDynamicLoader(IntPtr native, bool bConst) : base(native,bConst)
    {
    }
    
  new private void RegisterAllEnums() {
  }
  
    /// <summary>
    /// Both branches pass the disposing flag on to the base class, and the finally block makes base
    /// cleanup run even if code in the try block throws.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try{
          
        }
        finally{
          base.Dispose(true);
        }
      }
      else
      {
          base.Dispose(false);
      }
    }

}
}
