/*
 * Wraps a native parametric-function source so managed code can create one, read its class name,
 * clone an empty instance, cast a generic object to it, and choose the scalar mode the native
 * object uses. The native pointer lives in state inherited from the base class. The class-name,
 * clone and scalar-mode methods each re-derive a typed pointer from that state through the native
 * downcast, and throw ApplicationException if that yields null. Construction stores a freshly
 * created native pointer, and disposal always ends in the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkParametricFunctionSource : vtkPolyDataAlgorithm
  {
  /// <summary>
  /// Returns the class name that the native object reports through the native call, not a name
  /// fixed in managed code.
  /// </summary>
  public unsafe  string GetClassName()
  {
    unsafe
    {
      // The typed pointer is recomputed from the stored instance on every call instead of being
      // cached, so the null check tests whatever pointer the base class holds at that moment.
      var tmp0_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp0_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The native call hands back a C character pointer; it is cast to signed bytes so it can be
      // wrapped in an IntPtr for marshalling.
      var tmp1_ = (SByte *) lib.NativeMethods.vtkObjectBase_GetClassName(tmp0_);

      var tmp2_ =  new IntPtr(tmp1_);
      // PtrToStringAnsi copies the bytes up to the first zero byte into a new managed string, so
      // the result does not depend on the native buffer afterwards; a zero pointer would give
      // null.
      return Marshal.PtrToStringAnsi(tmp2_);
    }
  }
 
  /// <summary>
  /// Asks the native object for a fresh instance and wraps the returned pointer in a new managed
  /// object, distinct from this one and sharing none of its managed state.
  /// </summary>
  public unsafe  vtkParametricFunctionSource NewInstance()
  {
    unsafe
    {
      var tmp3_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp3_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp4_ = lib.NativeMethods.vtkParametricFunctionSource_NewInstance(tmp3_);

      var tmp5_ =  new IntPtr(tmp4_);
      // The pointer-taking constructor hands both arguments straight to the base class, so no
      // native object is created here beyond the one the native call returned.
      return new vtkParametricFunctionSource(tmp5_, false);
    }
  }
 
  /// <summary>
  /// Converts any managed vtkObject into this wrapper type by casting its native pointer in two
  /// steps: first to the generic native object type, then to this class. A null o fails with
  /// NullReferenceException on the first line, before any native call.
  /// </summary>
  public static unsafe  vtkParametricFunctionSource SafeDownCast( vtkObject o)
  {
    unsafe
    {
      var tmp6_ = o.GetNativePointer();
      var tmp7_ = lib.NativeMethods.vtkObject_SafeDownCast(tmp6_.ToPointer());

      // When the generic cast yields null the method throws ApplicationException rather than
      // returning null.
      if( tmp7_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp8_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(tmp7_);

      var tmp9_ =  new IntPtr(tmp8_);
      // The result is a new managed wrapper, not o itself, even when o already is of this type.
      return new vtkParametricFunctionSource(tmp9_, false);
    }
  }
 
  /// <summary>
  /// Each SetScalarModeTo method follows the same steps: downcast, throw on null, then one native
  /// setter with no arguments. No value is kept on the managed side, so the current mode can only
  /// be learned from the native object.
  /// </summary>
  public unsafe  void SetScalarModeToNone()
  {
    unsafe
    {
      var tmp10_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp10_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToNone(tmp10_);

    }
  }
 
  public unsafe  void SetScalarModeToU()
  {
    unsafe
    {
      var tmp11_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp11_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToU(tmp11_);

    }
  }
 
  public unsafe  void SetScalarModeToV()
  {
    unsafe
    {
      var tmp12_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp12_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToV(tmp12_);

    }
  }
 
  public unsafe  void SetScalarModeToU0()
  {
    unsafe
    {
      var tmp13_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp13_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToU0(tmp13_);

    }
  }
 
  public unsafe  void SetScalarModeToV0()
  {
    unsafe
    {
      var tmp14_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp14_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToV0(tmp14_);

    }
  }
 
  public unsafe  void SetScalarModeToU0V0()
  {
    unsafe
    {
      var tmp15_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp15_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToU0V0(tmp15_);

    }
  }
 
  public unsafe  void SetScalarModeToModulus()
  {
    unsafe
    {
      var tmp16_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp16_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToModulus(tmp16_);

    }
  }
 
  public unsafe  void SetScalarModeToPhase()
  {
    unsafe
    {
      var tmp17_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp17_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToPhase(tmp17_);

    }
  }
 
  public unsafe  void SetScalarModeToQuadrant()
  {
    unsafe
    {
      var tmp18_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp18_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToQuadrant(tmp18_);

    }
  }
 
  public unsafe  void SetScalarModeToX()
  {
    unsafe
    {
      var tmp19_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp19_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToX(tmp19_);

    }
  }
 
  public unsafe  void SetScalarModeToY()
  {
    unsafe
    {
      var tmp20_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp20_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToY(tmp20_);

    }
  }
 
  public unsafe  void SetScalarModeToZ()
  {
    unsafe
    {
      var tmp21_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp21_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToZ(tmp21_);

    }
  }
 
  public unsafe  void SetScalarModeToDistance()
  {
    unsafe
    {
      var tmp22_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp22_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToDistance(tmp22_);

    }
  }
 
  public unsafe  void SetScalarModeToFunctionDefined()
  {
    unsafe
    {
      var tmp23_ = lib.NativeMethods.vtkParametricFunctionSource_SafeDownCast(m_instance.ToPointer());
      if( tmp23_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkParametricFunctionSource_SetScalarModeToFunctionDefined(tmp23_);

    }
  }
 /// <summary>
 /// Creates a new native object and binds it to this wrapper. The base is first built with false,
 /// and SetNativePointer then stores the pointer returned by the native New.
 /// </summary>
 public unsafe vtkParametricFunctionSource():base(false)
  {
    // success records whether the pointer was stored, so the finally block can tell a normal exit
    // from an exception.
    var success=false;
    try
    {

      var tmp24_ = lib.NativeMethods.vtkParametricFunctionSource_New();

      var tmp25_ =  new IntPtr(tmp24_);
      SetNativePointer(tmp25_);
      success=true;
    }
    finally
    {
      // If New or SetNativePointer threw, the half-built wrapper is disposed before the exception
      // continues to the caller. The caller never receives the wrapper, and the base gets a chance
      // to release what it holds.
      if(success==false)
      {
        this.Dispose(true);
      }
    }
  }
 
  /// <summary>
  /// Creates no native object here; the flag goes to the base constructor unchanged.
  /// </summary>
  public vtkParametricFunctionSource([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }
 
  /// <summary>
  /// Wraps an existing native pointer without creating one; NewInstance and SafeDownCast use this
  /// form with bConst set to false.
  /// </summary>
  public vtkParametricFunctionSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native,bConst)
  {
  }
 
  private void __MarshalFree(  )
  {
   ;
  }
 
  /// <summary>
  /// With true, this runs the class's own release step and then the base disposal; the finally
  /// makes base.Dispose(true) run even if the release step throws. With false, only the base is
  /// disposed.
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
