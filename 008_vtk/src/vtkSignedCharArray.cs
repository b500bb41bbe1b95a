namespace vtk
{
using System;
using System.Runtime.InteropServices;
/**
 * @class vtkSignedCharArray
 * @brief dynamic, self-adjusting array of signed char
 *
 *
 * vtkSignedCharArray is an array of values of type signed char.  It provides
 * methods for manipulating the array such as insert, resize, and
 * SetValue. SetValue will automatically resize the array when
 * writing outside of array bounds.
 * @sa
 * vtkDataArray vtkBitArray vtkCharArray vtkFloatArray vtkIntArray
 * vtkLongArray vtkShortArray vtkUnsignedCharArray
 * vtkUnsignedIntArray vtkUnsignedLongArray vtkUnsignedShortArray
*/
public partial class vtkSignedCharArray : vtkDataArray
{
//! Return the classname of this object
  public  string GetClassName()
  {
    // A zero downcast result means the held object is not a signed char array, and the call throws
    // instead of forwarding.
    IntPtr native = vtkSignedCharArray_SafeDownCast_32(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSignedCharArray_GetClassName_30(native);
    // The class name is copied from a native ANSI string into a managed string.
    return Marshal.PtrToStringAnsi(_richTmp_);
  }

//! Return a new vtkSignedCharArray instead of reference counting.
  public new vtkSignedCharArray NewInstance()
  {
    IntPtr native = vtkSignedCharArray_SafeDownCast_32(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSignedCharArray_NewInstance_31(native);
    // The new wrapper is created with bConst false.
    return new vtkSignedCharArray(_richTmp_, false);
  }

/**
 *    Standard methods for instances of this class.
*/
  public static new vtkSignedCharArray SafeDownCast(vtkObject o)
  {
    // A null o throws at this call before the zero pointer check runs.
    IntPtr _o_ = o.GetNativePointer();
    if (_o_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSignedCharArray_SafeDownCast_32(_o_);
    // The native downcast result is wrapped without a zero check, so a mismatched type gives a
    // wrapper around a zero pointer.
    return new vtkSignedCharArray(_richTmp_, false);
  }

/**
 * Return the value at the specified position in the array.
*/
//! Return the value at the specified position in the array.
  public  sbyte GetValue(int id)
  {
    IntPtr native = vtkSignedCharArray_SafeDownCast_32(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // Values are sbyte, which is signed in the range -128 to 127, matching the native signed char.
    return vtkSignedCharArray_GetValue_33(native, id);
  }

/**
 * Set the value at the specified position in the array.
*/
//! Set the value at the specified position in the array.
  public  void SetValue(int id, sbyte value)
  {
    IntPtr native = vtkSignedCharArray_SafeDownCast_32(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // id goes to the native side unchecked; the class notes say writes past the end resize the
    // array.
    vtkSignedCharArray_SetValue_34(native, id, value);
  }

/**
 * Set the number of values in the array
*/
//! Set the number of values in the array
  public  void SetNumberOfValues(int number)
  {
    IntPtr native = vtkSignedCharArray_SafeDownCast_32(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    vtkSignedCharArray_SetNumberOfValues_35(native, number);
  }

/**
 * Insert data at a specified position in the array.
*/
//! Insert data at a specified position in the array.
  public  void InsertValue(int id, sbyte f)
  {
    IntPtr native = vtkSignedCharArray_SafeDownCast_32(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    vtkSignedCharArray_InsertValue_36(native, id, f);
  }

/**
 * Insert data at the end of the array. Return its location in the array.
*/
//! Insert data at the end of the array. Return its location in the array.
  public  int InsertNextValue(sbyte f)
  {
    IntPtr native = vtkSignedCharArray_SafeDownCast_32(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // Returns the index at which f was appended.
    return vtkSignedCharArray_InsertNextValue_37(native, f);
  }

  //! Default Constructor  
  public vtkSignedCharArray() : base(false)
  {

    // The flag turns true only once the native pointer is stored; otherwise the finally block
    // disposes the partly built base.
    bool _lcMemOwn = false;
    try
    {
      IntPtr _native = vtkSignedCharArray_New_38();
      SetNativePointer(_native);
    _lcMemOwn = true;
    }
    finally
    {
    if (!_lcMemOwn)
      {
      base.Dispose(true);
      }
    }

  }
  //! Bool Constructor.
  public vtkSignedCharArray([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {}

  //! Constructor, overridden to pass in native object.
  public vtkSignedCharArray(IntPtr native, 
                            [MarshalAs(UnmanagedType.U1)] bool bConst) :
    base(native, bConst)  {}

  /// <summary>
  /// Both the disposing and finalizer paths end in base.Dispose, and the finally block guarantees
  /// that call.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing)
  {
    if (disposing)
      {
      try
        {
        }
      finally
        {
        base.Dispose(disposing);
        }
      }
    else
      {
      base.Dispose(disposing);
      }
  }
}
}
