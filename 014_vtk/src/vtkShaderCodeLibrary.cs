/*
 * Lets managed code store and fetch shader source text by name in a native library. Both methods
 * are static, so no instance is needed to use them. RegisterShaderCode copies the name and the
 * code into two ANSI buffers for the call and frees both afterwards. GetShaderCode copies the name
 * the same way and turns the returned pointer into a managed string.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public unsafe partial class vtkShaderCodeLibrary : vtkObject
  {
  


    public new string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkShaderCodeLibrary NewInstance()
    {
      return new vtkShaderCodeLibrary(this.NewInstancePtr(), false);
    }
    
    public static new vtkShaderCodeLibrary SafeDownCast(vtkObject o)
    {
        IntPtr ptr = vtkObjectBase.vtkCheckInstancePtr( o.GetNativePointer(), "vtkShaderCodeLibrary");
        return new vtkShaderCodeLibrary(vtkShaderCodeLibrary_SafeDownCast_00(ptr), false);
    }

    
    public static string GetShaderCode(string name)
    {
        IntPtr name_Ptr = Marshal.StringToHGlobalAnsi(name)
      ; IntPtr __result = vtkShaderCodeLibrary_GetShaderCode_13( name_Ptr );
        IntPtr name_Ptr_Ptr = name_Ptr;
      
      // The name buffer is freed before the result is read, because the result is a separate
      // pointer that came back from the native call.
      Marshal.FreeHGlobal( name_Ptr_Ptr );
        IntPtr __result_Ptr = __result;
        // A zero result pointer gives null.
        return Marshal.PtrToStringAnsi( __result_Ptr );
    }


    
    public static void RegisterShaderCode(string name, string code)
    {
        IntPtr name_Ptr = Marshal.StringToHGlobalAnsi(name)
      ; IntPtr code_Ptr = Marshal.StringToHGlobalAnsi(code)
      ; vtkShaderCodeLibrary_RegisterShaderCode_23( name_Ptr, code_Ptr );
      
        IntPtr name_Ptr_Ptr = name_Ptr;
      
      Marshal.FreeHGlobal( name_Ptr_Ptr );
      
        IntPtr code_Ptr_Ptr = code_Ptr;
      
      // Both buffers are freed only after the native call has returned.
      Marshal.FreeHGlobal( code_Ptr_Ptr );
    }

    #region Constructors & Destructors

    public vtkShaderCodeLibrary() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkShaderCodeLibrary_New(  ) );

      this.SetNativePointer(ptr);
    }
    
    public vtkShaderCodeLibrary ( bool donothing) : base(donothing)
    {

    }

    public vtkShaderCodeLibrary(IntPtr native, bool bConst) : base(native,bConst)
    {

    }



    #region IDisposable Members

    protected override void Dispose( bool disposing )
    {
      if ( disposing )
      {
        try { Dispose(); }
        finally{ base.Dispose( true ); }
      }
      else
        base.Dispose( false );

    }

    private void Dispose() { }
    #endregion
  #endregion
  }
}
