/*
 * Wraps a native reader of XML poly data. Its two GetOutput overloads hide the base versions and
 * return vtkPolyData wrappers, so callers get the poly data type without a cast. The other members
 * follow the same pattern as the rest of the reader hierarchy.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public unsafe partial class vtkXMLPolyDataReader : vtkXMLUnstructuredDataReader
  {
  


    public override string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkXMLPolyDataReader NewInstance()
    {
      return new vtkXMLPolyDataReader(this.NewInstancePtr(), false);
    }
    
    public static new vtkXMLPolyDataReader SafeDownCast(vtkObject o)
    {
        // o must not be null, because its native pointer is read first.
        IntPtr ptr = vtkObjectBase.vtkCheckInstancePtr( o.GetNativePointer(), "vtkXMLPolyDataReader");
        return new vtkXMLPolyDataReader(vtkXMLPolyDataReader_SafeDownCast_00(ptr), false);
    }

    

    
    
    public  new vtkPolyData GetOutput(  int idx )
    {
        // idx is passed straight to native code, and whatever pointer comes back is wrapped in a
        // new vtkPolyData.
        IntPtr ret = vtkXMLPolyDataReader_GetOutput_134( Native, idx );
        return new vtkPolyData(ret, false);
    }

    
    
    public  new vtkPolyData GetOutput(  )
    {
        IntPtr ret = vtkXMLPolyDataReader_GetOutput_34( Native );
        // Each call makes a new wrapper, even for the same native output.
        return new vtkPolyData(ret, false);
    }

    #region Constructors & Destructors

    public vtkXMLPolyDataReader() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkXMLPolyDataReader_New(  ) );

      this.SetNativePointer(ptr);
    }
    
    public vtkXMLPolyDataReader ( bool donothing) : base(donothing)
    {

    }

    public vtkXMLPolyDataReader(IntPtr native, bool bConst) : base(native,bConst)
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
