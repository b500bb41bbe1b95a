/*
 * Gives managed code a native poly-data reader through the shared wrapper members. Each instance
 * method downcasts m_instance with vtkFacetReader_SafeDownCast, throws ApplicationException if the
 * result is IntPtr.Zero, and then calls the native function.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {

public partial class vtkFacetReader : vtkPolyDataAlgorithm {

  public new string GetClassName()
  {
    IntPtr mfPtr = vtkFacetReader.vtkFacetReader_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
      {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }
    return Marshal.PtrToStringAnsi(vtkObjectBase_GetClassName(mfPtr));
  }

  public new vtkFacetReader NewInstance()
  {
    IntPtr ret = vtkFacetReader.vtkFacetReader_SafeDownCast(m_instance);
    if ( ret == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }

    // The pointer from the native factory is wrapped in a new managed object, with false as the
    // second argument.
    return new vtkFacetReader(vtkFacetReader.vtkFacetReader_NewInstance(ret), false);
  }

  public static new vtkFacetReader SafeDownCast(vtkObject o)
  {
    IntPtr da;
    da = vtkObject_SafeDownCast(o.GetNativePointer());
    if ( da == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }

    IntPtr ret;
    ret = vtkFacetReader.vtkFacetReader_SafeDownCast(da);
    return new vtkFacetReader(ret, false);
  }

  public vtkFacetReader() : base(false)
  {
    bool bResult = false;
    try {
          // Should allocation or SetNativePointer throw, the finally block disposes the base
          // because bResult is still false. The exception is not swallowed.
          SetNativePointer(vtkFacetReader.vtkFacetReader_New());
          bResult = true;
        } finally {
         if (!bResult) {
             base.Dispose( true );
             }
        }
  }

  public vtkFacetReader(bool donothing) : base(donothing)
  {}

  public vtkFacetReader(IntPtr native, bool bConst) : base(native, bConst)
  {}
}
}
