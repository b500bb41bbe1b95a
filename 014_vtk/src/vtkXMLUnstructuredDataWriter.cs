using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Base of the XML writers of unstructured data.
  /// </summary>
  public class vtkXMLUnstructuredDataWriter : vtkXMLWriter
  {
    public vtkXMLUnstructuredDataWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkXMLUnstructuredDataWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
  }
}
