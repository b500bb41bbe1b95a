/*
 * Wraps a native key object in a managed class. Each instance method passes the held pointer
 * m_instance through vtkInformationObjectBaseVectorKey_GetClassName_19, throws when that gives
 * zero, and otherwise hands the result to a native entry point. A wrapper either builds its own
 * native object through the parameterless constructor or adopts a pointer given to the
 * two-argument constructor.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk.ExtensionMethods;

    public partial class vtkInformationObjectBaseVectorKey : vtkInformationKey
  {

    public new string GetClassName ()
    {
      var me = vtkInformationObjectBaseVectorKey_GetClassName_19(m_instance);
      if (me == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var rtn = vtkObjectBase_GetClassName_20(me);
      // PtrToStringAnsi copies the native characters up to the first null byte into a managed
      // string; a zero pointer gives null.
      var obj = Marshal.PtrToStringAnsi(rtn);
      return obj;
    }

    public new vtkInformationObjectBaseVectorKey NewInstance()
    {
      var me = vtkInformationObjectBaseVectorKey_GetClassName_19(m_instance);
      if (me == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var rtn = vtkInformationObjectBaseVectorKey_NewInstance_21(me);
      var obj = new vtkInformationObjectBaseVectorKey(rtn, false);
      return obj;
    }

    

    public vtkInformationObjectBaseVectorKey () : base (false)
    {
      try {
        var ptr = vtkInformationObjectBaseVectorKey_vtkInformationObjectBaseVectorKey_22();
        SetNativePointer(ptr);
      }  catch (Exception) {
        // If the native create or SetNativePointer throws, whatever the base set up is released
        // before the original exception is rethrown.
        Dispose(true);
        throw;
      }
    }

    public vtkInformationObjectBaseVectorKey(bool donothing) : base(donothing) {  }
    public vtkInformationObjectBaseVectorKey(IntPtr native, bool bConst) : base(native, bConst) {  }

    protected override void Dispose(bool disposing)
    {
      if (disposing) {
        try {
          
        } finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  
  }
}
