/*
 * Wraps a native multi-part extent translator for managed code. Each method turns the stored
 * handle m_instance, or another wrapper's pointer, into a typed native pointer and calls a Module1
 * entry point. It then wraps the returned pointer in an IntPtr. Constructors either create the
 * native object or adopt an existing pointer, and Dispose passes cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

public class vtkMultiPartExtentTranslator : vtkExtentTranslator {
  public string GetClassName()
  {
    IntPtr ptr;
    unsafe {
      sbyte* name = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)Module1.vtkMultiPartExtentTranslator_h_solo(m_instance));
      ptr = new IntPtr(name);
    }
    return Marshal.PtrToStringAnsi(ptr);
  }
  public vtkMultiPartExtentTranslator NewInstance()
  {
    IntPtr ptr;
    unsafe {
      global::vtkMultiPartExtentTranslator* result = Module1.vtkMultiPartExtentTranslator_NewInstance_02(Module1.vtkMultiPartExtentTranslator_h_solo(m_instance));
      ptr = new IntPtr(result);
    }
    return new vtkMultiPartExtentTranslator(ptr, false);
  }
   public new static vtkMultiPartExtentTranslator SafeDownCast(vtkObject o)
  {
    IntPtr ptr;
    unsafe {
      // A null o throws here before any native call, because its pointer is read first.
      global::vtkMultiPartExtentTranslator* result = Module1.vtkMultiPartExtentTranslator_SafeDownCast_03((global::vtkObjectBase*)Module1.vtkObjectBase_vtkObject_h_solo(o.GetNativePointer()));
      ptr = new IntPtr(result);
    }
    return new vtkMultiPartExtentTranslator(ptr, false);
  }
    public vtkMultiPartExtentTranslator()
      : base(false) {
      
      IntPtr ptr;
      bool err = false;
      try {
        unsafe {
          global::vtkMultiPartExtentTranslator* result = Module1.vtkMultiPartExtentTranslator_vtkMultiPartExtentTranslator_04();
          ptr = new IntPtr(result);
        }
        SetNativePointer(ptr);
        // This is set only after the native object is created and stored, so an exception in
        // either step makes the finally block dispose the incomplete object.
        err = true;
      }
      finally{
        if (!err)
        {
          base.Dispose(true);
        }
      }
    }
    public vtkMultiPartExtentTranslator(bool donothing) : base(donothing) {}
    public vtkMultiPartExtentTranslator(IntPtr native, bool bConst) : base(native,bConst)
    {
    }
    
  new private void RegisterAllEnums() {
  }
  
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try{
          
        }
        finally{
          // This sits in a finally block so base cleanup still runs even if code in the try block
          // throws.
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
