/*
 * Wraps a native data-object source in a managed class whose native handle is the inherited
 * m_instance. Every instance method first downcasts m_instance through
 * Module1.vtkDataObjectSourceDown and throws ApplicationException if that gives zero. Only then
 * does it make its single Module1 call. Returned native pointers come back in new managed wrappers
 * built with bConst false, and returned C strings are copied into managed strings. A constructor
 * either allocates a native object, wraps an existing pointer, or passes a flag to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkDataObjectSource : vtkSource {
  public string GetClassName()
  {
    IntPtr local0;
    unsafe {
      global::vtkDataObjectSource* local1;
      sbyte* local2;
      // A zero downcast result stops the call with an ApplicationException before any native
      // method runs.
      local1 = (global::vtkDataObjectSource*)Module1.vtkDataObjectSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    // Marshal.PtrToStringAnsi copies the native characters into a new managed string and returns
    // null for a zero pointer.
    return Marshal.PtrToStringAnsi( local0 );
  }

  public vtkDataObjectSource NewInstance()
  {
    IntPtr local0;
    unsafe {
      global::vtkDataObjectSource* local1;
      global::vtkDataObjectSource* local2;
      local1 = (global::vtkDataObjectSource*)Module1.vtkDataObjectSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkDataObjectSourceNewInstance(local1);
      local0 = (IntPtr)local2;
    }
    // The returned pointer is wrapped with bConst false, without a zero check.
    return new vtkDataObjectSource(local0, false);
  }

  public vtkDataObject GetOutput( int idx )
  {
    IntPtr local0;
    unsafe {
      global::vtkDataObjectSource* local1;
      global::vtkDataObject* local2;
      local1 = (global::vtkDataObjectSource*)Module1.vtkDataObjectSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // idx is passed unchanged, and the wrapper does no range check on it.
      local2 = Module1.vtkDataObjectSourceGetOutput(local1, idx);
      local0 = (IntPtr)local2;
    }
    // Each call builds a fresh wrapper, so two calls give two distinct managed objects even when
    // the native pointer is the same.
    return new vtkDataObject(local0, false);
  }

  public vtkDataObject GetOutput()
  {
    IntPtr local0;
    unsafe {
      global::vtkDataObjectSource* local1;
      global::vtkDataObject* local2;
      local1 = (global::vtkDataObjectSource*)Module1.vtkDataObjectSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkDataObjectSourceGetOutput(local1);
      local0 = (IntPtr)local2;
    }
    return new vtkDataObject(local0, false);
  }

  public void SetOutput( vtkDataObject arg0 )
  {
    unsafe {
      global::vtkDataObjectSource* local1;
      global::vtkDataObject* local2;
      // The argument is downcast before this object, so an argument that is not a data object
      // throws first. A null arg0 throws NullReferenceException at GetNativePointer.
      local2 = Module1.vtkDataObjectDown((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)local2) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local1 = (global::vtkDataObjectSource*)Module1.vtkDataObjectSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkDataObjectSourceSetOutput(local1, local2);
    }
  }

  /// <summary>
  /// Same create-then-dispose-on-failure pattern as the base constructor. The native object comes
  /// from vtkDataObjectSourceNew.
  /// </summary>
  public unsafe vtkDataObjectSource() : base( false )
  {
      bool created = false;
      try {
        IntPtr local_raw;
        local_raw = new IntPtr(Module1.vtkDataObjectSourceNew());
        SetNativePointer( local_raw );
        created = true;
      }
      finally {
        if (!created) {
          // The exception keeps propagating after this cleanup, so the caller never receives the
          // object.
          base.Dispose( true );
        }
      }
    }

  public unsafe vtkDataObjectSource( [MarshalAs(UnmanagedType.U1)] bool donothing ) : base( donothing )
  {
  }

  /// <summary>
  /// Wraps an existing native pointer and passes native and bConst to the base unchanged.
  /// </summary>
  public vtkDataObjectSource( IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst ) : base(native, bConst)
  {
  }

  private void __MarshalFree()
  {
  }

  /// <summary>
  /// When A_0 is true, __MarshalFree (empty body) runs, and base.Dispose(true) sits in a finally so
  /// the base still runs if that step throws. When A_0 is false, the call goes straight to
  /// base.Dispose(false).
  /// </summary>
  protected override void Dispose( [MarshalAs(UnmanagedType.U1)] bool A_0 )
  {
    if (A_0) {
      try {
        __MarshalFree();
      } finally { base.Dispose( true ); }
    }      else
    {
      base.Dispose( false );
    }
  }
}

}
