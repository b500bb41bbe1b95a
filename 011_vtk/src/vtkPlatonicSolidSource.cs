/*
 * Wraps a native platonic-solid source so managed code can create one, read its class name, clone
 * an empty instance, cast a generic object to it, and choose one of five solid types. The solid is
 * picked only through five argument-free setters. Each setter downcasts the pointer held by the
 * base class, throws ApplicationException on a null result, and makes one native call. The managed
 * wrapper keeps no copy of the choice.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkPlatonicSolidSource : vtkPolyDataAlgorithm
  {
  public unsafe  string GetClassName()
  {
    unsafe
    {
      var tmp44_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(m_instance.ToPointer());
      if( tmp44_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The native name pointer is copied into a managed string right away, so the string does not
      // depend on the native buffer afterwards.
      var tmp45_ = (SByte *) lib.NativeMethods.vtkObjectBase_GetClassName(tmp44_);

      var tmp46_ =  new IntPtr(tmp45_);
      return Marshal.PtrToStringAnsi(tmp46_);
    }
  }
 
  /// <summary>
  /// The clone comes from a native call on this object and is wrapped in a new managed object; this
  /// wrapper is left unchanged.
  /// </summary>
  public unsafe  vtkPlatonicSolidSource NewInstance()
  {
    unsafe
    {
      var tmp47_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(m_instance.ToPointer());
      if( tmp47_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp48_ = lib.NativeMethods.vtkPlatonicSolidSource_NewInstance(tmp47_);

      var tmp49_ =  new IntPtr(tmp48_);
      return new vtkPlatonicSolidSource(tmp49_, false);
    }
  }
 
  /// <summary>
  /// Two native casts run in sequence, generic first and class-specific second; a null o fails with
  /// NullReferenceException before either runs.
  /// </summary>
  public static unsafe  vtkPlatonicSolidSource SafeDownCast( vtkObject o)
  {
    unsafe
    {
      var tmp50_ = o.GetNativePointer();
      var tmp51_ = lib.NativeMethods.vtkObject_SafeDownCast(tmp50_.ToPointer());

      if( tmp51_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp52_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(tmp51_);

      var tmp53_ =  new IntPtr(tmp52_);
      // The result is a new wrapper object even when o is already a vtkPlatonicSolidSource.
      return new vtkPlatonicSolidSource(tmp53_, false);
    }
  }
 
  /// <summary>
  /// Each setter makes an independent native call and records nothing here, so the current solid
  /// type can only be learned from the native object.
  /// </summary>
  public unsafe  void SetSolidTypeToTetrahedron()
  {
    unsafe
    {
      var tmp54_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(m_instance.ToPointer());
      if( tmp54_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlatonicSolidSource_SetSolidTypeToTetrahedron(tmp54_);

    }
  }
 
  public unsafe  void SetSolidTypeToCube()
  {
    unsafe
    {
      var tmp55_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(m_instance.ToPointer());
      if( tmp55_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlatonicSolidSource_SetSolidTypeToCube(tmp55_);

    }
  }
 
  public unsafe  void SetSolidTypeToOctahedron()
  {
    unsafe
    {
      var tmp56_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(m_instance.ToPointer());
      if( tmp56_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlatonicSolidSource_SetSolidTypeToOctahedron(tmp56_);

    }
  }
 
  public unsafe  void SetSolidTypeToIcosahedron()
  {
    unsafe
    {
      var tmp57_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(m_instance.ToPointer());
      if( tmp57_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlatonicSolidSource_SetSolidTypeToIcosahedron(tmp57_);

    }
  }
 
  public unsafe  void SetSolidTypeToDodecahedron()
  {
    unsafe
    {
      var tmp58_ = lib.NativeMethods.vtkPlatonicSolidSource_SafeDownCast(m_instance.ToPointer());
      if( tmp58_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPlatonicSolidSource_SetSolidTypeToDodecahedron(tmp58_);

    }
  }
 /// <summary>
 /// The base is built with false, then the pointer from native New is stored through
 /// SetNativePointer.
 /// </summary>
 public unsafe vtkPlatonicSolidSource():base(false)
  {
    var success=false;
    try
    {

      var tmp59_ = lib.NativeMethods.vtkPlatonicSolidSource_New();

      var tmp60_ =  new IntPtr(tmp59_);
      SetNativePointer(tmp60_);
      success=true;
    }
    finally
    {
      // On failure the new wrapper disposes itself, releasing what the base holds before the
      // exception propagates.
      if(success==false)
      {
        this.Dispose(true);
      }
    }
  }
 
  public vtkPlatonicSolidSource([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }
 
  public vtkPlatonicSolidSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native,bConst)
  {
  }
 
  private void __MarshalFree(  )
  {
   ;
  }
 
  /// <summary>
  /// Disposal with true runs this class's release step ahead of the base, with the base call in a
  /// finally; with false, the base is called directly.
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
