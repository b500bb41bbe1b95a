/*
 * Wraps a native SQL database object. Besides the usual class name and instance calls, it has two
 * static entry points that need no instance. One builds a database from a URL string, and the
 * other clears the registered URL callbacks.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public unsafe partial class vtkSQLDatabase : vtkObject
  {
  


    public new string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkSQLDatabase NewInstance()
    {
      return new vtkSQLDatabase(this.NewInstancePtr(), false);
    }
    
    public static vtkSQLDatabase CreateFromURL(string URL)
    {
        // The URL is copied to a temporary ANSI buffer; a null URL becomes IntPtr.Zero.
        IntPtr URL_Ptr = Marshal.StringToHGlobalAnsi(URL)
      ; IntPtr ret = vtkSQLDatabase_CreateFromURL_13( URL_Ptr );
      
        IntPtr URL_Ptr_Ptr = URL_Ptr;
      
      Marshal.FreeHGlobal( URL_Ptr_Ptr );
      // By this point the buffer has been freed, and the pointer the native call returned is
      // wrapped without any check in this method.
      return new vtkSQLDatabase(ret, false);
    }


    
    public static void UnRegisterAllCreateFromURLCallbacks(  )
    {
      vtkSQLDatabase_UnRegisterAllCreateFromURLCallbacks_14( );
    }

    #region Constructors & Destructors

    public vtkSQLDatabase() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkSQLDatabase_New(  ) );

      this.SetNativePointer(ptr);
    }
    
    public vtkSQLDatabase ( bool donothing) : base(donothing)
    {

    }

    public vtkSQLDatabase(IntPtr native, bool bConst) : base(native,bConst)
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
