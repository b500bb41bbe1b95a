/*
 * Wraps a native point source so managed code can create one, read its class name, clone an empty
 * instance, cast a generic object to it, and choose between a uniform and a shell distribution.
 * Both distribution setters downcast the pointer held by the base class, throw
 * ApplicationException on a null result, and make a single argument-free native call. Neither
 * keeps a copy of the choice in managed code.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkPointSource : vtkPolyDataAlgorithm
  {
  public unsafe  string GetClassName()
  {
    unsafe
    {
      var tmp73_ = lib.NativeMethods.vtkPointSource_SafeDownCast(m_instance.ToPointer());
      if( tmp73_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp74_ = (SByte *) lib.NativeMethods.vtkObjectBase_GetClassName(tmp73_);

      var tmp75_ =  new IntPtr(tmp74_);
      // Marshal.PtrToStringAnsi copies the native characters into a managed string; a zero pointer
      // would give null.
      return Marshal.PtrToStringAnsi(tmp75_);
    }
  }
 
  public unsafe  vtkPointSource NewInstance()
  {
    unsafe
    {
      var tmp76_ = lib.NativeMethods.vtkPointSource_SafeDownCast(m_instance.ToPointer());
      if( tmp76_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp77_ = lib.NativeMethods.vtkPointSource_NewInstance(tmp76_);

      var tmp78_ =  new IntPtr(tmp77_);
      return new vtkPointSource(tmp78_, false);
    }
  }
 
  public static unsafe  vtkPointSource SafeDownCast( vtkObject o)
  {
    unsafe
    {
      var tmp79_ = o.GetNativePointer();
      var tmp80_ = lib.NativeMethods.vtkObject_SafeDownCast(tmp79_.ToPointer());

      if( tmp80_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      var tmp81_ = lib.NativeMethods.vtkPointSource_SafeDownCast(tmp80_);

      var tmp82_ =  new IntPtr(tmp81_);
      // The result is a new wrapper object, even when o is already a vtkPointSource.
      return new vtkPointSource(tmp82_, false);
    }
  }
 
  /// <summary>
  /// Choosing a distribution takes no parameters; whichever of the two setters ran last sent the
  /// most recent value to native code.
  /// </summary>
  public unsafe  void SetDistributionToUniform()
  {
    unsafe
    {
      var tmp83_ = lib.NativeMethods.vtkPointSource_SafeDownCast(m_instance.ToPointer());
      if( tmp83_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPointSource_SetDistributionToUniform(tmp83_);

    }
  }
 
  public unsafe  void SetDistributionToShell()
  {
    unsafe
    {
      var tmp84_ = lib.NativeMethods.vtkPointSource_SafeDownCast(m_instance.ToPointer());
      if( tmp84_== null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      lib.NativeMethods.vtkPointSource_SetDistributionToShell(tmp84_);

    }
  }
 /// <summary>
 /// Construction calls native New, stores the pointer through SetNativePointer and marks success.
 /// The wrapper is disposed in the finally block only when success is still false.
 /// </summary>
 public unsafe vtkPointSource():base(false)
  {
    var success=false;
    try
    {

      var tmp85_ = lib.NativeMethods.vtkPointSource_New();

      var tmp86_ =  new IntPtr(tmp85_);
      SetNativePointer(tmp86_);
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
 
  public vtkPointSource([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
  {
  }
 
  public vtkPointSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native,bConst)
  {
  }
 
  private void __MarshalFree(  )
  {
   ;
  }
 
  /// <summary>
  /// On the true path, base.Dispose runs in a finally block, so the base is disposed even if this
  /// class's own release step throws.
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
