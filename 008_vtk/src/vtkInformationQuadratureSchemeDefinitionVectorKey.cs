/*
 * Gives managed code a handle on a native key object of this type. Every call first converts
 * m_instance with vtkInformationQuadratureSchemeDefinitionVectorKey_GetClassName_64 and throws an
 * ApplicationException if the result is zero, so no native method runs on that pointer.
 * vtkQuadratureSchemeDefinition.DICTIONARY returns its key through the two-argument constructor of
 * this class.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk.ExtensionMethods;

    public partial class vtkInformationQuadratureSchemeDefinitionVectorKey : vtkInformationKey
  {

    public new string GetClassName ()
    {
      var me = vtkInformationQuadratureSchemeDefinitionVectorKey_GetClassName_64(m_instance);
      if (me == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var rtn = vtkObjectBase_GetClassName_20(me);
      var obj = Marshal.PtrToStringAnsi(rtn);
      return obj;
    }

    public new vtkInformationQuadratureSchemeDefinitionVectorKey NewInstance()
    {
      var me = vtkInformationQuadratureSchemeDefinitionVectorKey_GetClassName_64(m_instance);
      if (me == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var rtn = vtkInformationQuadratureSchemeDefinitionVectorKey_NewInstance_65(me);
      // The pointer from native NewInstance is wrapped with bConst false through the adopting
      // constructor, not made by the parameterless one.
      var obj = new vtkInformationQuadratureSchemeDefinitionVectorKey(rtn, false);
      return obj;
    }

    

    public vtkInformationQuadratureSchemeDefinitionVectorKey () : base (false)
    {
      try {
        var ptr = vtkInformationQuadratureSchemeDefinitionVectorKey_vtkInformationQuadratureSchemeDefinitionVectorKey_66();
        SetNativePointer(ptr);
      }  catch (Exception) {
        Dispose(true);
        throw;
      }
    }

    public vtkInformationQuadratureSchemeDefinitionVectorKey(bool donothing) : base(donothing) {  }
    public vtkInformationQuadratureSchemeDefinitionVectorKey(IntPtr native, bool bConst) : base(native, bConst) {  }

    protected override void Dispose(bool disposing)
    {
      if (disposing) {
        // The try block is empty, so only the finally does work, and base.Dispose(true) is reached
        // on every disposing call.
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
