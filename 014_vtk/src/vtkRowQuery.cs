/*
 * Exposes a native row query object to managed code. Its one lookup copies the field name into a
 * temporary ANSI buffer and asks the native side for the index by that name. It frees the buffer
 * and returns the index unchanged.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public unsafe partial class vtkRowQuery : vtkObject
  {
  


    public new string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkRowQuery NewInstance()
    {
      return new vtkRowQuery(this.NewInstancePtr(), false);
    }
    
    public  int GetFieldIndex(string name)
    {
        // A null name becomes IntPtr.Zero and is passed through as it is.
        IntPtr name_Ptr = Marshal.StringToHGlobalAnsi(name)
      ; int ret = vtkRowQuery_GetFieldIndex_03( Native, name_Ptr );
      
      IntPtr name_Ptr_Ptr = name_Ptr;
      
      Marshal.FreeHGlobal( name_Ptr_Ptr );
      return ret;
    }

    #region Constructors & Destructors

    public vtkRowQuery() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkRowQuery_New(  ) );

      // The native object is created before the wrapper stores its pointer, so every later call
      // through Native uses that object.
      this.SetNativePointer(ptr);
    }
    
    public vtkRowQuery ( bool donothing) : base(donothing)
    {

    }

    public vtkRowQuery(IntPtr native, bool bConst) : base(native,bConst)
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
