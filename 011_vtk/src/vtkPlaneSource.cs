/*
 * Wraps a native plane source so managed code can create one, read its class name, clone an empty
 * instance and cast a generic object to it. It can also set the resolution, Point1, Point2, the
 * center and the normal, or push the plane by a distance. Each setter downcasts the pointer held
 * by the base class, throws ApplicationException if that gives null, and forwards its arguments
 * unchanged to one native call. Nothing is stored or validated on the managed side, so the native
 * object holds the only copy of these settings.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkPlaneSource : vtkPolyDataAlgorithm
  {
  public unsafe  string GetClassName()
  {
    unsafe
    {
      var tmp26_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp26_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The class name is read from the native object and copied into a managed string at once, so
      // it stays valid after the native buffer changes.
      var tmp27_ = (SByte *) lib.NativeMethods.vtkObjectBase_GetClassName(tmp26_);

      var tmp28_ =  new IntPtr(tmp27_);
      return Marshal.PtrToStringAnsi(tmp28_);
    }
  }
 
  public unsafe  vtkPlaneSource NewInstance()
  {
    unsafe
    {
      var tmp29_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp29_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp30_ = lib.NativeMethods.vtkPlaneSource_NewInstance(tmp29_);

      var tmp31_ =  new IntPtr(tmp30_);
      return new vtkPlaneSource(tmp31_, false);
    }
  }
 
  /// <summary>
  /// Two native casts run in sequence, generic first and class-specific second; a null o fails with
  /// NullReferenceException before either runs.
  /// </summary>
  public static unsafe  vtkPlaneSource SafeDownCast( vtkObject o)
  {
    unsafe
    {
      var tmp32_ = o.GetNativePointer();
      var tmp33_ = lib.NativeMethods.vtkObject_SafeDownCast(tmp32_.ToPointer());

      if( tmp33_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp34_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(tmp33_);

      var tmp35_ =  new IntPtr(tmp34_);
      return new vtkPlaneSource(tmp35_, false);
    }
  }
 
  /// <summary>
  /// Both counts reach native code as given; for example, SetResolution(10, 4) passes 10 and 4, and
  /// zero or negative values are not rejected here.
  /// </summary>
  public unsafe  void SetResolution( int xR,  int yR)
  {
    unsafe
    {
      var tmp36_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp36_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlaneSource_SetResolution(tmp36_, xR, yR);

    }
  }
 
  /// <summary>
  /// SetPoint1, SetPoint2, SetCenter and SetNormal each take one point or vector as three separate
  /// doubles, so a caller holding an array must split it into x, y and z first.
  /// </summary>
  public unsafe  void SetPoint1( double x,  double y,  double z)
  {
    unsafe
    {
      var tmp37_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp37_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlaneSource_SetPoint1(tmp37_, x, y, z);

    }
  }
 
  public unsafe  void SetPoint2( double x,  double y,  double z)
  {
    unsafe
    {
      var tmp38_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp38_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlaneSource_SetPoint2(tmp38_, x, y, z);

    }
  }
 
  public unsafe  void SetCenter( double x,  double y,  double z)
  {
    unsafe
    {
      var tmp39_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp39_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlaneSource_SetCenter(tmp39_, x, y, z);

    }
  }
 
  public unsafe  void SetNormal( double nx,  double ny,  double nz)
  {
    unsafe
    {
      var tmp40_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp40_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlaneSource_SetNormal(tmp40_, nx, ny, nz);

    }
  }
 
  /// <summary>
  /// Push forwards a single distance unchanged, with no check on sign or size; a value of 0 is
  /// passed like any other.
  /// </summary>
  public unsafe  void Push( double distance)
  {
    unsafe
    {
      var tmp41_ = lib.NativeMethods.vtkPlaneSource_SafeDownCast(m_instance.ToPointer());
      if( tmp41_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlaneSource_Push(tmp41_, distance);

    }
  }
 /// <summary>
 /// Calls native New and stores the pointer. If either step throws, the wrapper is disposed before
 /// the exception reaches the caller.
 /// </summary>
 public unsafe vtkPlaneSource():base(false)
  {
    var success=false;
    try
    {

      var tmp42_ = lib.NativeMethods.vtkPlaneSource_New();

      var tmp43_ =  new IntPtr(tmp42_);
      SetNativePointer(tmp43_);
      success=true;
    }
    finally
    {
      if(success==false)
      {
        this.Dispose(true);
      }
    }
  }
 
  public vtkPlaneSource([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }
 
  public vtkPlaneSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native,bConst)
  {
  }
 
  private void __MarshalFree(  )
  {
   ;
  }
 
  /// <summary>
  /// The finally block makes base.Dispose(true) run even if the class's own release step throws.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
  {
    if( A_0==true)
    {
      try
      {
        this.__MarshalFree();
      }
      finally
      {
        base.Dispose(true);
      }
    }
    else
    {
      base.Dispose(false);
    }
  }
 
  }
}
