/*
 * Middle layer of the XML reader wrappers, between vtkXMLDataReader and vtkXMLPolyDataReader.
 * Besides the usual class name and instance calls, it forwards the piece, number of pieces and
 * ghost level to the native SetupUpdateExtent entry point.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public unsafe partial class vtkXMLUnstructuredDataReader : vtkXMLDataReader
  {
  


    public override string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkXMLUnstructuredDataReader NewInstance()
    {
      return new vtkXMLUnstructuredDataReader(this.NewInstancePtr(), false);
    }
    
    public  void SetupUpdateExtent(int piece, int numberOfPieces, int ghostLevel)
    {
      // All three ints go through unchanged, with no range checks made here.
      vtkXMLUnstructuredDataReader_SetupUpdateExtent_04( Native, piece, numberOfPieces, ghostLevel );
    }

    #region Constructors & Destructors

    public vtkXMLUnstructuredDataReader() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkXMLUnstructuredDataReader_New(  ) );

      this.SetNativePointer(ptr);
    }
    
    public vtkXMLUnstructuredDataReader ( bool donothing) : base(donothing)
    {

    }

    public vtkXMLUnstructuredDataReader(IntPtr native, bool bConst) : base(native,bConst)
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
