namespace vtk
{
using System;
using System.Runtime.InteropServices;
/**
 * @class vtkStructuredData
 * @brief utility functions for structured data (i.e., points arranged on
 * regular lattice)
 *
 * vtkStructuredData provides methods for searching structured points and
 * structured cells, and for converting from dimensions to point and cell
 * ids, and vice versa.
 *
 * @warning
 * These methods are implementation specific, meaning the data
 * organization is specified (and implicit).
 * @sa
 * vtkStructuredGrid
*/
public partial class vtkStructuredData : vtkObject
{
//! Return the classname of this object
  public  string GetClassName()
  {
    // This downcast call has no numeric suffix, unlike the other bindings in this class.
    IntPtr native = vtkStructuredData_SafeDownCast(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkStructuredData_GetClassName_65(native);
    return Marshal.PtrToStringAnsi(_richTmp_);
  }

//! Return a new vtkStructuredData instead of reference counting.
  public new vtkStructuredData NewInstance()
  {
    IntPtr native = vtkStructuredData_SafeDownCast(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkStructuredData_NewInstance_66(native);
    // The new wrapper is created with bConst false.
    return new vtkStructuredData(_richTmp_, false);
  }

//! Return the amount of structured coordinates for given data
//! description.
  public static int GetDataDimension(int dataDescription)
  {

    // This is static and uses no native instance; dataDescription goes straight to the native
    // function.
    return vtkStructuredData_GetDataDimension_67(dataDescription);
  }

  //! Default Constructor  
  public vtkStructuredData() : base(false)
  {

    // The flag is set only after the pointer is stored; if creation throws, the finally block
    // releases the base.
    bool _lcMemOwn = false;
    try
    {
      IntPtr _native = vtkStructuredData_New_68();
      SetNativePointer(_native);
    _lcMemOwn = true;
    }
    finally
    {
    if (!_lcMemOwn)
      {
      base.Dispose(true);
      }
    }

  }
  //! Bool Constructor.
  public vtkStructuredData([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {}

  //! Constructor, overridden to pass in native object.
  public vtkStructuredData(IntPtr native, 
                           [MarshalAs(UnmanagedType.U1)] bool bConst) :
    base(native, bConst)  {}

  /// <summary>
  /// Both branches end in base.Dispose, guarded by finally on the disposing path.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing)
  {
    if (disposing)
      {
      try
        {
        }
      finally
        {
        base.Dispose(disposing);
        }
      }
    else
      {
      base.Dispose(disposing);
      }
  }
}
}
