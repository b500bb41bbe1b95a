/*
 * Wraps a native reader object, of a class derived from vtkXMLPolyDataReader, for managed callers.
 * Each method passes the held native pointer, Native, to a native entry point and turns the result
 * into a managed string or wrapper. Strings going in are copied into unmanaged ANSI buffers that
 * live only for the call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  

  public unsafe partial class vtkRTXMLPolyDataReader : vtkXMLPolyDataReader
  {
  


    public override string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      // A zero pointer comes back as null.
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkRTXMLPolyDataReader NewInstance()
    {
      return new vtkRTXMLPolyDataReader(this.NewInstancePtr(), false);
    }
    
    public static new vtkRTXMLPolyDataReader SafeDownCast(vtkObject o)
    {
        // If o is null, this throws NullReferenceException before any native call is made.
        IntPtr ptr = vtkObjectBase.vtkCheckInstancePtr( o.GetNativePointer(), "vtkRTXMLPolyDataReader");
        return new vtkRTXMLPolyDataReader(vtkRTXMLPolyDataReader_SafeDownCast_00(ptr), false);
    }

    

    
    
    public  void SetLocation(string dataLocation)
    {
        // A null dataLocation gives IntPtr.Zero, and FreeHGlobal of zero does nothing.
        IntPtr dataLocation_Ptr = Marshal.StringToHGlobalAnsi(dataLocation)
      ; vtkRTXMLPolyDataReader_SetLocation_13( Native, dataLocation_Ptr );
      
        IntPtr dataLocation_Ptr_Ptr = dataLocation_Ptr;
      
      // The buffer is freed right after the setter returns, so it is valid only during that call.
      Marshal.FreeHGlobal( dataLocation_Ptr_Ptr );
    }

    
    
    public  string GetNextFileName(  )
    {
        
      IntPtr ret = vtkRTXMLPolyDataReader_GetNextFileName_14( Native );
      
       
         return Marshal.PtrToStringAnsi( ret );
    }

    #region Constructors & Destructors

    public vtkRTXMLPolyDataReader() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkRTXMLPolyDataReader_New(  ) );

      this.SetNativePointer(ptr);
    }
    
    public vtkRTXMLPolyDataReader ( bool donothing) : base(donothing)
    {

    }

    public vtkRTXMLPolyDataReader(IntPtr native, bool bConst) : base(native,bConst)
    {

    }



    #region IDisposable Members

    protected override void Dispose( bool disposing )
    {
      if ( disposing )
      {
        // The finally block makes the base cleanup run even if the local step throws.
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
