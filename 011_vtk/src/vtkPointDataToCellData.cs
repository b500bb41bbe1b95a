/*
 * Wraps a native point-data-to-cell-data filter, exposing only creation, the native class name,
 * cloning, and casting a generic object to this type. Anything else the object does is reached
 * through inherited members. Each member here that reaches native code downcasts the pointer held
 * by the base and throws ApplicationException when that yields null.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkPointDataToCellData : vtkDataSetAlgorithm
  {
  public unsafe  string GetClassName()
  {
    unsafe
    {
      var tmp61_ = lib.NativeMethods.vtkPointDataToCellData_SafeDownCast(m_instance.ToPointer());
      if( tmp61_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp62_ = (SByte *) lib.NativeMethods.vtkObjectBase_GetClassName(tmp61_);

      var tmp63_ =  new IntPtr(tmp62_);
      // The native name is copied into a new managed string, so later changes to native memory do
      // not affect it.
      return Marshal.PtrToStringAnsi(tmp63_);
    }
  }
 
  public unsafe  vtkPointDataToCellData NewInstance()
  {
    unsafe
    {
      var tmp64_ = lib.NativeMethods.vtkPointDataToCellData_SafeDownCast(m_instance.ToPointer());
      if( tmp64_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The clone is a new native object wrapped by a new managed object; it is not this filter.
      var tmp65_ = lib.NativeMethods.vtkPointDataToCellData_NewInstance(tmp64_);

      var tmp66_ =  new IntPtr(tmp65_);
      return new vtkPointDataToCellData(tmp66_, false);
    }
  }
 
  public static unsafe  vtkPointDataToCellData SafeDownCast( vtkObject o)
  {
    unsafe
    {
      var tmp67_ = o.GetNativePointer();
      // A null o fails with NullReferenceException here, before any native cast runs.
      var tmp68_ = lib.NativeMethods.vtkObject_SafeDownCast(tmp67_.ToPointer());

      if( tmp68_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp69_ = lib.NativeMethods.vtkPointDataToCellData_SafeDownCast(tmp68_);

      var tmp70_ =  new IntPtr(tmp69_);
      return new vtkPointDataToCellData(tmp70_, false);
    }
  }
 /// <summary>
 /// If the native New or storing its pointer throws, the finally block disposes the partly built
 /// wrapper before the exception propagates.
 /// </summary>
 public unsafe vtkPointDataToCellData():base(false)
  {
    var success=false;
    try
    {

      var tmp71_ = lib.NativeMethods.vtkPointDataToCellData_New();

      var tmp72_ =  new IntPtr(tmp71_);
      SetNativePointer(tmp72_);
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
 
  public vtkPointDataToCellData([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }
 
  public vtkPointDataToCellData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native,bConst)
  {
  }
 
  private void __MarshalFree(  )
  {
   ;
  }
 
  /// <summary>
  /// The true path runs base.Dispose(true) inside a finally, so the base is disposed even if this
  /// class's release step throws.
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
