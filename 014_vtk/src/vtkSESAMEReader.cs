/*
 * Gives managed code a rectilinear grid reader that is driven through a native object. Callers set
 * a file name, query the table ids, pick one with SetTable, and switch named arrays on or off with
 * SetTableArrayStatus. All of this state lives on the native side and is read back through the
 * getters. Numbers and the int flag pass straight through. String arguments are copied to ANSI
 * buffers that are freed once the call returns, and returned pointers are copied into managed
 * strings.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public unsafe partial class vtkSESAMEReader : vtkRectilinearGridSource
  {
  


    public new string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkSESAMEReader NewInstance()
    {
      return new vtkSESAMEReader(this.NewInstancePtr(), false);
    }
    
    public static new vtkSESAMEReader SafeDownCast(vtkObject o)
    {
        IntPtr ptr = vtkObjectBase.vtkCheckInstancePtr( o.GetNativePointer(), "vtkSESAMEReader");
        // The returned pointer is wrapped with false as the second argument, as every wrapper in
        // this file is.
        return new vtkSESAMEReader(vtkSESAMEReader_SafeDownCast_00(ptr), false);
    }

    
    public  void SetFileName(string file)
    {
        IntPtr file_Ptr = Marshal.StringToHGlobalAnsi(file)
      ; vtkSESAMEReader_SetFileName_13( Native, file_Ptr );
      
        IntPtr file_Ptr_Ptr = file_Ptr;
      
      // The buffer is freed right after the setter returns, so it is valid only during the call.
      Marshal.FreeHGlobal( file_Ptr_Ptr );
    }

    
    public  string GetFileName(  )
    {
        
      IntPtr ret = vtkSESAMEReader_GetFileName_14( Native );
      
       
         // The native text is copied into a managed string; a zero pointer gives null.
         return Marshal.PtrToStringAnsi( ret );
    }
    
    
    public  int IsValidFile(  )
    {
        int ret = vtkSESAMEReader_IsValidFile_15( Native );
        return ret;
    }

    
    public  int GetNumberOfTableIds(  )
    {
        int ret = vtkSESAMEReader_GetNumberOfTableIds_16( Native );
        return ret;
    }

    
    public  vtkIntArray GetTableIdsAsArray(  )
    {
        IntPtr ret = vtkSESAMEReader_GetTableIdsAsArray_17( Native );
        // Each call wraps the returned pointer in a new managed vtkIntArray, so two calls give two
        // separate wrappers.
        return new vtkIntArray(ret, false);
    }

    
    public  void SetTable(int tableId)
    {
      // The id goes to native code without any check here.
      vtkSESAMEReader_SetTable_18( Native, tableId );
    }
    
    
    public  int GetTable(  )
    {
        int ret = vtkSESAMEReader_GetTable_19( Native );
        return ret;
    }

    
    public  int GetNumberOfTableArrayNames(  )
    {
        int ret = vtkSESAMEReader_GetNumberOfTableArrayNames_20( Native );
        return ret;
    }

    
    public  int GetNumberOfTableArrays(  )
    {
        int ret = vtkSESAMEReader_GetNumberOfTableArrays_21( Native );
        return ret;
    }

    
    public  string GetTableArrayName( int index )
    {
        
      // The index is passed on unchecked, and a zero result pointer comes back as null.
      IntPtr ret = vtkSESAMEReader_GetTableArrayName_22( Native, index );
      
       
         return Marshal.PtrToStringAnsi( ret );
    }

    
    public  void SetTableArrayStatus(string name, int flag)
    {
        IntPtr name_Ptr = Marshal.StringToHGlobalAnsi(name)
      ; vtkSESAMEReader_SetTableArrayStatus_23( Native, name_Ptr, flag );
      
        IntPtr name_Ptr_Ptr = name_Ptr;
      
      Marshal.FreeHGlobal( name_Ptr_Ptr );
    }

    
    public  int GetTableArrayStatus(string name)
    {
        IntPtr name_Ptr = Marshal.StringToHGlobalAnsi(name)
      ; int ret = vtkSESAMEReader_GetTableArrayStatus_24( Native, name_Ptr );
      
        IntPtr name_Ptr_Ptr = name_Ptr;
      
      Marshal.FreeHGlobal( name_Ptr_Ptr );
      return ret;
    }

    #region Constructors & Destructors

    public vtkSESAMEReader() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkSESAMEReader_New(  ) );

      this.SetNativePointer(ptr);
    }
    
    public vtkSESAMEReader ( bool donothing) : base(donothing)
    {

    }

    public vtkSESAMEReader(IntPtr native, bool bConst) : base(native,bConst)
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
