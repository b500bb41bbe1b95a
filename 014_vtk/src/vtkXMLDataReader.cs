/*
 * Base wrapper for native XML data readers; it provides the class name and a new instance of the
 * same native type as vtkXMLDataReader.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public unsafe partial class vtkXMLDataReader : vtkXMLReader
  {
  


    /// <summary>
    /// This method is declared both new and virtual, so subclasses such as
    /// vtkXMLUnstructuredDataReader override this one rather than the base version.
    /// </summary>
    public new virtual string GetClassName()
    {
      IntPtr ptr = this.GetVTKClassNamePtr();
      return Marshal.PtrToStringAnsi( ptr );
    }


    public new  vtkXMLDataReader NewInstance()
    {
      // The new native instance is wrapped with false as the second argument.
      return new vtkXMLDataReader(this.NewInstancePtr(), false);
    }
    #region Constructors & Destructors

    public vtkXMLDataReader() : base(false)
    {
      IntPtr ptr = new IntPtr( vtkXMLDataReader_New(  ) );

      this.SetNativePointer(ptr);
    }
    
    public vtkXMLDataReader ( bool donothing) : base(donothing)
    {

    }

    public vtkXMLDataReader(IntPtr native, bool bConst) : base(native,bConst)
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
