/*
 * Wraps a native image-data object and forwards its scalar-type and scalar-component settings.
 * Each instance method downcasts the inherited m_instance through Module1.vtkImageDataDown. It
 * throws ApplicationException on a zero result, then makes exactly one Module1 call. The managed
 * side stores no copy of any setting, so every getter reads from native code and every setter
 * writes straight to it. Native strings are copied into managed strings, and native object
 * pointers are wrapped in new managed instances built with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkImageData : vtkDataSet {
  public string GetClassName()
  {
    IntPtr local0;
    unsafe {
      global::vtkImageData* local1;
      sbyte* local2;
      // This downcast guards every instance method. A zero result means m_instance cannot be used
      // as image data, and no native call is made.
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    // PtrToStringAnsi copies up to the first zero byte into a new managed string, or returns null
    // for a zero pointer.
    return Marshal.PtrToStringAnsi( local0 );
  }

  public vtkImageData NewInstance()
  {
    IntPtr local0;
    unsafe {
      global::vtkImageData* local1;
      global::vtkImageData* local2;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkImageDataNewInstance(local1);
      local0 = (IntPtr)local2;
    }
    // The new native object is wrapped with bConst false, and there is no zero check before the
    // constructor.
    return new vtkImageData(local0, false);
  }

  /// <summary>
  /// Only the vtkObject downcast is checked. A null image-data downcast result yields null.
  /// </summary>
  public static vtkImageData SafeDownCast( vtkObject o )
  {
    IntPtr local0;
    unsafe {
      global::vtkObject* local1;
      global::vtkImageData* local2;
      // A null o throws NullReferenceException at GetNativePointer. A zero vtkObjectDown result
      // throws ApplicationException rather than returning null.
      local1 = Module1.vtkObjectDown((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkImageDataDown((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    if (IntPtr.Zero == local0) {
      return null;
    }
    // Only a nonzero pointer reaches the constructor, so callers can test the result against null
    // to learn whether the cast matched.
    return new vtkImageData(local0, false);
  }

  /// <summary>
  /// Each SetScalarTypeTo method below takes the same three steps: downcast, throw on zero, and one
  /// native setter call with no value argument. They differ only in which Module1 function they
  /// call.
  /// </summary>
  public void SetScalarTypeToFloat()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The native object is changed in place, and nothing is returned or cached here.
      Module1.vtkImageDataSetScalarTypeToFloat(local1);
    }
  }

  public void SetScalarTypeToDouble()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToDouble(local1);
    }
  }

  public void SetScalarTypeToInt()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToInt(local1);
    }
  }

  public void SetScalarTypeToUnsignedInt()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToUnsignedInt(local1);
    }
  }

  public void SetScalarTypeToLong()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToLong(local1);
    }
  }

  public void SetScalarTypeToUnsignedLong()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToUnsignedLong(local1);
    }
  }

  public void SetScalarTypeToShort()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToShort(local1);
    }
  }

  public void SetScalarTypeToUnsignedShort()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToUnsignedShort(local1);
    }
  }

  public void SetScalarTypeToUnsignedChar()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToUnsignedChar(local1);
    }
  }

  public void SetScalarTypeToSignedChar()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToSignedChar(local1);
    }
  }

  public void SetScalarTypeToChar()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarTypeToChar(local1);
    }
  }

  /// <summary>
  /// arg0 goes to native code without any range or value check in managed code, so any int reaches
  /// vtkImageDataSetScalarType as given.
  /// </summary>
  public void SetScalarType( int arg0 )
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetScalarType(local1, arg0);
    }
  }

  /// <summary>
  /// The native int is returned unchanged. The wrapper does not map it to a name;
  /// GetScalarTypeAsString provides the text form from native code.
  /// </summary>
  public int GetScalarType()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkImageDataGetScalarType(local1);
    }
  }

  /// <summary>
  /// The result is a managed copy, so later changes to the native object do not alter a string
  /// already returned.
  /// </summary>
  public string GetScalarTypeAsString()
  {
    IntPtr local0;
    unsafe {
      global::vtkImageData* local1;
      sbyte* local2;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkImageDataGetScalarTypeAsString(local1);
      local0 = (IntPtr)local2;
    }
    return Marshal.PtrToStringAnsi( local0 );
  }

  /// <summary>
  /// n is forwarded as given, and zero or negative counts are not rejected here.
  /// </summary>
  public void SetNumberOfScalarComponents( int n )
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkImageDataSetNumberOfScalarComponents(local1, n);
    }
  }

  /// <summary>
  /// Reads the value back from native code on each call, because the wrapper keeps no local copy.
  /// </summary>
  public int GetNumberOfScalarComponents()
  {
    unsafe {
      global::vtkImageData* local1;
      local1 = (global::vtkImageData*)Module1.vtkImageDataDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkImageDataGetNumberOfScalarComponents(local1);
    }
  }

  /// <summary>
  /// Allocates through vtkImageDataNew. If that call or SetNativePointer throws, created stays
  /// false and the finally disposes the base before the exception leaves the constructor.
  /// </summary>
  public unsafe vtkImageData() : base( false )
  {
      bool created = false;
      try {
        IntPtr local_raw;
        local_raw = new IntPtr(Module1.vtkImageDataNew());
        SetNativePointer( local_raw );
        created = true;
      }
      finally {
        if (!created) {
          // Cleanup runs only on failure. On success the wrapper keeps the new native pointer for
          // its lifetime.
          base.Dispose( true );
        }
      }
    }

  /// <summary>
  /// Passes donothing to the base and allocates no native object here.
  /// </summary>
  public unsafe vtkImageData( [MarshalAs(UnmanagedType.U1)] bool donothing ) : base( donothing )
  {
  }

  /// <summary>
  /// Wraps an existing native pointer; native and bConst go to the base unchanged.
  /// </summary>
  public vtkImageData( IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst ) : base(native, bConst)
  {
  }

  private void __MarshalFree()
  {
  }

  /// <summary>
  /// When A_0 is true, __MarshalFree (empty body) runs, then base.Dispose(true) in a finally so the
  /// base runs even if the first step throws. When A_0 is false, the call goes straight to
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
