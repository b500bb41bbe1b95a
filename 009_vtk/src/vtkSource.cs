/*
 * Wraps a native source and adds output bookkeeping calls on top of the inherited process-object
 * wrapper. Each instance method downcasts m_instance through Module1.vtkSourceDown and throws
 * ApplicationException on a zero result before calling native code. vtkDataObjectSource derives
 * from this class and reaches the base through vtkSource(bool) or vtkSource(IntPtr, bool).
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkSource : vtkProcessObject {
  public string GetClassName()
  {
    IntPtr local0;
    unsafe {
      global::vtkSource* local1;
      sbyte* local2;
      // A zero downcast result throws before the class name is read.
      local1 = (global::vtkSource*)Module1.vtkSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    return Marshal.PtrToStringAnsi( local0 );
  }

  public vtkSource NewInstance()
  {
    IntPtr local0;
    unsafe {
      global::vtkSource* local1;
      global::vtkSource* local2;
      local1 = (global::vtkSource*)Module1.vtkSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkSourceNewInstance(local1);
      local0 = (IntPtr)local2;
    }
    // Wrapped with bConst false, without a zero check.
    return new vtkSource(local0, false);
  }

  public void UnRegisterAllOutputs()
  {
    unsafe {
      global::vtkSource* local1;
      local1 = (global::vtkSource*)Module1.vtkSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Takes no arguments and returns nothing; its whole effect is on the native side.
      Module1.vtkSourceUnRegisterAllOutputs(local1);
    }
  }

  public int GetOutputIndex( vtkDataObject @out )
  {
    unsafe {
      global::vtkSource* local1;
      global::vtkDataObject* local2;
      // The argument is downcast before this object, so a non-data-object argument throws first. A
      // null @out throws NullReferenceException at GetNativePointer.
      local2 = Module1.vtkDataObjectDown((global::vtkObjectBase*)((vtkObjectBase)@out).GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)local2) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local1 = (global::vtkSource*)Module1.vtkSourceDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The native index is returned unchanged, and the wrapper gives no special meaning to any
      // value.
      return Module1.vtkSourceGetOutputIndex(local1, local2);
    }
  }

  public unsafe vtkSource() : base( false )
  {
      bool created = false;
      try {
        IntPtr local_raw;
        // If vtkSourceNew or SetNativePointer throws, created stays false, and the finally
        // disposes the base before the exception leaves the constructor.
        local_raw = new IntPtr(Module1.vtkSourceNew());
        SetNativePointer( local_raw );
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose( true );
        }
      }
    }

  public unsafe vtkSource( [MarshalAs(UnmanagedType.U1)] bool donothing ) : base( donothing )
  {
  }

  public vtkSource( IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst ) : base(native, bConst)
  {
  }

  private void __MarshalFree()
  {
  }

  /// <summary>
  /// When A_0 is true, the empty __MarshalFree runs, then base.Dispose(true) in a finally. When A_0
  /// is false, the call goes straight to base.Dispose(false).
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
