/*
 * Exposes a native poly-data source with only the shared wrapper members: the class-name query,
 * NewInstance, the static SafeDownCast and three constructors. Each instance call downcasts
 * m_instance through vtkEarthSource_SafeDownCast and throws ApplicationException on IntPtr.Zero
 * before forwarding.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {

public partial class vtkEarthSource : vtkPolyDataAlgorithm {

  public new string GetClassName()
  {
    IntPtr mfPtr = vtkEarthSource.vtkEarthSource_SafeDownCast(m_instance);
    if ( mfPtr == IntPtr.Zero )
      {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }
    return Marshal.PtrToStringAnsi(vtkObjectBase_GetClassName(mfPtr));
  }

  public new vtkEarthSource NewInstance()
  {
    IntPtr ret = vtkEarthSource.vtkEarthSource_SafeDownCast(m_instance);
    if ( ret == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
      }

    return new vtkEarthSource(vtkEarthSource.vtkEarthSource_NewInstance(ret), false);
  }

  public static new vtkEarthSource SafeDownCast(vtkObject o)
  {
    IntPtr da;
    // A null o fails here with NullReferenceException. A zero from this generic cast stops the
    // method before the class-specific cast.
    da = vtkObject_SafeDownCast(o.GetNativePointer());
    if ( da == IntPtr.Zero )
    {
      throw new System.ApplicationException( "Could not downcast pointer to native class." );
    }

    IntPtr ret;
    ret = vtkEarthSource.vtkEarthSource_SafeDownCast(da);
    return new vtkEarthSource(ret, false);
  }

  public vtkEarthSource() : base(false)
  {
    bool bResult = false;
    try {
          // A throw from the native allocation leaves bResult false, so base.Dispose(true) runs
          // and the exception still reaches the caller.
          SetNativePointer(vtkEarthSource.vtkEarthSource_New());
          bResult = true;
        } finally {
         if (!bResult) {
             base.Dispose( true );
             }
        }
  }

  public vtkEarthSource(bool donothing) : base(donothing)
  {}

  public vtkEarthSource(IntPtr native, bool bConst) : base(native, bConst)
  {}
}
}
