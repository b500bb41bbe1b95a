/*
 * Exposes a native sampling object as a managed class. Its methods share one guard: cast
 * m_instance to the native class type and throw ApplicationException when that gives null. Ten
 * SetOutputScalarTypeTo methods each call their own native setter with no arguments. Nothing on
 * the managed side records which type was picked, so the native object is the only place the
 * choice lives. SetSampleDimensions passes three integers through unchanged. Construction, pointer
 * wrapping and Dispose work as in the other wrappers, with the base class holding the pointer.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public partial class vtkSampleFunction : vtkImageAlgorithm {
  public unsafe  string GetClassName() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   sbyte* result = vtkSampleFunction_GetClassName_2e(cls);
   IntPtr ip_ret = new IntPtr(result);
   // The returned pointer is turned into a managed string by copying; a zero pointer would give
   // null rather than an empty string.
   return Marshal.PtrToStringAnsi(ip_ret);
  }
  public unsafe  vtkSampleFunction NewInstance() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction* resultant = vtkSampleFunction_NewInstance_2f(cls);
   IntPtr ip_resultant = new IntPtr(resultant);
   return new vtkSampleFunction(ip_resultant,false);
  }
  public static new unsafe  vtkSampleFunction SafeDownCast(vtkObject o) {
   vtkObject* any_obj = vtkObject_SafeDownCast((vtkObjectBase*)(o.GetNativePointer().ToPointer()));
   if(any_obj == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)any_obj);
   IntPtr ip_cls = new IntPtr(cls);
   return new vtkSampleFunction(ip_cls,false);
  }
  /// <summary>
  /// Each scalar-type setter repeats the same downcast guard. A wrapper whose pointer does not cast
  /// to this class throws ApplicationException before the native setter is reached.
  /// </summary>
  public unsafe  void SetOutputScalarTypeToDouble() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   // No argument or return value is involved. The selected type is held natively and can only be
   // observed through native behaviour, not through a managed field.
   vtkSampleFunction_SetOutputScalarTypeToDouble_32(cls);
  }
  public unsafe  void SetOutputScalarTypeToFloat() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToFloat_33(cls);
  }
  public unsafe  void SetOutputScalarTypeToLong() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToLong_34(cls);
  }
  public unsafe  void SetOutputScalarTypeToUnsignedLong() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToUnsignedLong_35(cls);
  }
  public unsafe  void SetOutputScalarTypeToInt() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToInt_36(cls);
  }
  public unsafe  void SetOutputScalarTypeToUnsignedInt() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToUnsignedInt_37(cls);
  }
  public unsafe  void SetOutputScalarTypeToShort() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToShort_38(cls);
  }
  public unsafe  void SetOutputScalarTypeToUnsignedShort() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToUnsignedShort_39(cls);
  }
  /// <summary>
  /// The signed and unsigned char setters are separate native calls, as are the other signed and
  /// unsigned pairs, so the managed side needs one method per type.
  /// </summary>
  public unsafe  void SetOutputScalarTypeToChar() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToChar_3a(cls);
  }
  public unsafe  void SetOutputScalarTypeToUnsignedChar() {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   vtkSampleFunction_SetOutputScalarTypeToUnsignedChar_3b(cls);
  }
  public unsafe  void SetSampleDimensions(int i, int j, int k) {
   vtkSampleFunction* cls = vtkSampleFunction_SafeDownCast_30((vtkObjectBase*)(m_instance.ToPointer()));
   if(cls == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
   }
   // The values go out as three separate ints with no check on this side. For example,
   // SetSampleDimensions(50, 50, 1) passes 50, 50 and 1 straight to native code, and zero or
   // negative values are not rejected here.
   vtkSampleFunction_SetSampleDimensions_3c(cls,i, j, k);
  }
  public unsafe vtkSampleFunction() : base(false) {
   bool alloc_failed = false;
   try {
    vtkSampleFunction* res=(vtkSampleFunction*)vtkSampleFunction_New_3f();
    IntPtr ip_res = new IntPtr(res);
    SetNativePointer( ip_res);
    // The flag is set only once the pointer is stored, so a throw from the native factory or from
    // SetNativePointer makes the finally block dispose through the base.
    alloc_failed = true;
   } finally {
    if(!alloc_failed) {
     base.Dispose(true);
    }
   }
  }
  public vtkSampleFunction( [MarshalAs(UnmanagedType.U1)] bool  donothing):base(donothing){}
  /// <summary>
  /// Wraps an existing native pointer without creating a new native object. NewInstance and
  /// SafeDownCast use this path with bConst false.
  /// </summary>
  public  vtkSampleFunction(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst){}
  private void vtkSampleFunction_dummy() {
  }
  protected override  void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
  // Disposing and finalizing both pass their flag unchanged to base.Dispose, so cleanup of the
  // native pointer is left entirely to the base class.
  if(disposing) {
  try {
  } finally {
   base.Dispose(true);
  }
  } else {
   base.Dispose(false);
  }
 }
}
}
