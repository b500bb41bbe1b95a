namespace vtk
{
using System;
using System.Runtime.InteropServices;
/**
 * @class vtkShortArray
 * @brief dynamic, self-adjusting array of short
 *
 *
 * vtkShortArray is an array of values of type short.  It provides
 * methods for manipulating the array such as insert, resize, and
 * SetValue. SetValue will automatically resize the array when
 * writing outside of array bounds.
 * @sa
 * vtkDataArray vtkBitArray vtkCharArray vtkFloatArray vtkIntArray
 * vtkLongArray vtkShortArray vtkUnsignedCharArray
 * vtkUnsignedIntArray vtkUnsignedLongArray vtkUnsignedShortArray
*/
public partial class vtkShortArray : vtkDataArray
{
//! Return the classname of this object
  public  string GetClassName()
  {
    // Every call first downcasts the held pointer; a zero result means this wrapper holds no
    // native object of this class, so nothing is forwarded.
    IntPtr native = vtkShortArray_SafeDownCast_23(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkShortArray_GetClassName_21(native);
    // The native name is read as an ANSI C string and copied into a managed string.
    return Marshal.PtrToStringAnsi(_richTmp_);
  }

//! Return a new vtkShortArray instead of reference counting.
  public new vtkShortArray NewInstance()
  {
    IntPtr native = vtkShortArray_SafeDownCast_23(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // The wrapper is built with bConst false, the same flag that every wrapper returned in this
    // class gets.
    IntPtr _richTmp_ = vtkShortArray_NewInstance_22(native);
    return new vtkShortArray(_richTmp_, false);
  }

/**
 *    Standard methods for instances of this class.
*/
  public static new vtkShortArray SafeDownCast(vtkObject o)
  {
    // GetNativePointer is called on o directly, so a null o throws before the zero check is
    // reached.
    IntPtr _o_ = o.GetNativePointer();
    if (_o_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkShortArray_SafeDownCast_23(_o_);
    // A zero result from the native downcast is not checked here, so the returned wrapper may hold
    // a zero pointer.
    return new vtkShortArray(_richTmp_, false);
  }

/**
 * Return the value at the specified position in the array.
*/
//! Return the value at the specified position in the array.
  public  short GetValue(int id)
  {
    IntPtr native = vtkShortArray_SafeDownCast_23(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // No bounds check is made on the managed side; id is passed to the native array as given.
    return vtkShortArray_GetValue_24(native, id);
  }

/**
 * Set the value at the specified position in the array.
*/
//! Set the value at the specified position in the array.
  public  void SetValue(int id, short value)
  {
    IntPtr native = vtkShortArray_SafeDownCast_23(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // Per the class notes, writing outside the current bounds makes the native array grow.
    vtkShortArray_SetValue_25(native, id, value);
  }

/**
 * Set the number of values in the array
*/
//! Set the number of values in the array
  public  void SetNumberOfValues(int number)
  {
    IntPtr native = vtkShortArray_SafeDownCast_23(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    vtkShortArray_SetNumberOfValues_26(native, number);
  }

/**
 * Insert data at a specified position in the array.
*/
//! Insert data at a specified position in the array.
  public  void InsertValue(int id, short f)
  {
    IntPtr native = vtkShortArray_SafeDownCast_23(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    vtkShortArray_InsertValue_27(native, id, f);
  }

/**
 * Insert data at the end of the array. Return its location in the array.
*/
//! Insert data at the end of the array. Return its location in the array.
  public  int InsertNextValue(short f)
  {
    IntPtr native = vtkShortArray_SafeDownCast_23(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // The returned int is the index where f was stored.
    return vtkShortArray_InsertNextValue_28(native, f);
  }

  //! Default Constructor  
  public vtkShortArray() : base(false)
  {

    // _lcMemOwn is set only after SetNativePointer returns, so if creating or storing the native
    // object throws, the finally block releases what the base holds.
    bool _lcMemOwn = false;
    try
    {
      IntPtr _native = vtkShortArray_New_29();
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
  public vtkShortArray([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {}

  //! Constructor, overridden to pass in native object.
  public vtkShortArray(IntPtr native, 
                       [MarshalAs(UnmanagedType.U1)] bool bConst) :
    base(native, bConst)  {}

  /// <summary>
  /// Disposing and finalizing both end in base.Dispose; the try/finally leaves room for cleanup
  /// before it while still making sure the base call runs.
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
