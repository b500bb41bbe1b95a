namespace vtk
{
using System;
using System.Runtime.InteropServices;
/**
 * @class vtkSphericalTransform
 * @brief a nonlinear transform
 *
 *
 * This transformation converts (x,y,z) coordinates into
 * (rho, theta, phi) spherical coordinates and then scales them by
 * the specified scale factors.  See vtkCylindricalTransform for notes
 * on the validity of the derivative and inverse for this transform.
*/
public partial class vtkSphericalTransform : vtkWarpTransform
{
//! Return the classname of this object
  public  string GetClassName()
  {
    // A zero downcast result means the held object is not a spherical transform, and the call
    // throws.
    IntPtr native = vtkSphericalTransform_SafeDownCast_63(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSphericalTransform_GetClassName_61(native);
    return Marshal.PtrToStringAnsi(_richTmp_);
  }

//! Return a new vtkSphericalTransform instead of reference counting.
  public new vtkSphericalTransform NewInstance()
  {
    IntPtr native = vtkSphericalTransform_SafeDownCast_63(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSphericalTransform_NewInstance_62(native);
    // Wraps the native result with bConst false, as the other factory methods here do.
    return new vtkSphericalTransform(_richTmp_, false);
  }

/**
 *    Standard methods for instances of this class.
*/
  public static new vtkSphericalTransform SafeDownCast(vtkObject o)
  {
    IntPtr _o_ = o.GetNativePointer();
    if (_o_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSphericalTransform_SafeDownCast_63(_o_);
    // A zero downcast result means o is not a spherical transform, and null is returned.
    if (_richTmp_ == IntPtr.Zero)
      {
      return null;
      }
    return new vtkSphericalTransform(_richTmp_, false);
  }

  //! Default Constructor  
  public vtkSphericalTransform() : base(false)
  {

    // _lcMemOwn turns true only once the native transform is stored; if creation throws, the base
    // is disposed in finally.
    bool _lcMemOwn = false;
    try
    {
      IntPtr _native = vtkSphericalTransform_New_64();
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
  public vtkSphericalTransform([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {}

  //! Constructor, overridden to pass in native object.
  public vtkSphericalTransform(IntPtr native, 
                               [MarshalAs(UnmanagedType.U1)] bool bConst) :
    base(native, bConst)  {}

  /// <summary>
  /// Both the disposing and finalizer paths end in base.Dispose, guarded by finally.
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
