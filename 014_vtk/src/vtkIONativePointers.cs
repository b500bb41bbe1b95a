using System;

namespace vtk
{
  // The native object that the readers' and the query's functions are called on.
  public partial class vtkXMLUnstructuredDataReader
  {
    protected IntPtr Native
    {
      get { return m_instance; }
    }
  }

  public partial class vtkSESAMEReader
  {
    protected IntPtr Native
    {
      get { return m_instance; }
    }
  }

  public partial class vtkRowQuery
  {
    protected IntPtr Native
    {
      get { return m_instance; }
    }
  }
}
