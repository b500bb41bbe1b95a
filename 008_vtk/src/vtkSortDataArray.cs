namespace vtk
{
using System;
using System.Runtime.InteropServices;
/**
 * @class vtkSortDataArray
 * @brief   Sort  vtkDataArrays
 *
 * Sort existing vtkDataArrays and optionally associated field data using
 * quicksort algorithm (see vtksys::SortRange). Quicksort is fastest for
 * random data, so the initial data arrays should be as random as possible to
 * obtain the best performance. The main virtue of this filter is that given
 * one data array (keys), the data is sorted in accending order and associated
 * fields (i.e., vtkDataArrays in the field data and point and cell data
 * attributes) are sorted along with the keys.
 *
 * An alternative way to use this class is to sort the keys and capture the
 * point ids (originally enumerated from 0 to npts-1). Then with the use
 * of vtkPointSetToPointSetFilter, the data can be reorganized the desired
 * order. This latter technique is conducive to more complex operations
 * (merge sort), at the cost of creating and manipulating more complex data.
 *
 * This class provides a form of static methods (and a protected constructor)
 * i.e., calling the Sort() method executes a specific instance of the
 * algorithm. This filter can be used to pre-sort geometric data, which may
 * improve performance of some algorithms (no guarantees, run your own tests!)
*/
public partial class vtkSortDataArray : vtkObject
{
//! Return the classname of this object
  public  string GetClassName()
  {
    // A zero downcast result means the held object is not a vtkSortDataArray, and the call throws.
    IntPtr native = vtkSortDataArray_SafeDownCast_52(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSortDataArray_GetClassName_50(native);
    return Marshal.PtrToStringAnsi(_richTmp_);
  }

//! Return a new vtkSortDataArray instead of reference counting.
  public new vtkSortDataArray NewInstance()
  {
    IntPtr native = vtkSortDataArray_SafeDownCast_52(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSortDataArray_NewInstance_51(native);
    return new vtkSortDataArray(_richTmp_, false);
  }

/**
 *    Standard methods for instances of this class.
*/
  public static new vtkSortDataArray SafeDownCast(vtkObject o)
  {
    IntPtr _o_ = o.GetNativePointer();
    if (_o_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // The downcast result is not checked, so a non-matching o yields a wrapper around a zero
    // pointer.
    IntPtr _richTmp_ = vtkSortDataArray_SafeDownCast_52(_o_);
    return new vtkSortDataArray(_richTmp_, false);
  }

/**
 * Reorganize (i.e., sort) the _values_ to match the list of sorted
 * _keys_, which serve as the reordering criterion. It is also possible to
 * SortArrayByComponent in which case the keys are the values of a particular
 * component of the data array. After this method executes, both at the
 * keys and the values are rearranged in ascending order.
*/
  public static void Sort(vtkAbstractArray keys, vtkAbstractArray values)
  {
    // The Sort overloads are static and use no instance; each checks keys then values before a
    // single native call.
    IntPtr _keys_ = keys.GetNativePointer();
    if (_keys_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _values_ = values.GetNativePointer();
    if (_values_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }

    // Keys and values are both reordered in place; per the notes, values follow the ascending
    // order of keys.
    vtkSortDataArray_Sort_53(_keys_, _values_);
  }
  public static void Sort(vtkAbstractArray keys, vtkIdList values)
  {
    IntPtr _keys_ = keys.GetNativePointer();
    if (_keys_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _values_ = values.GetNativePointer();
    if (_values_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }

    // This overload uses an id list as the companion values, which are reordered along with keys.
    vtkSortDataArray_Sort_54(_keys_, _values_);
  }
  public static void Sort(vtkIdList keys, vtkAbstractArray values)
  {
    IntPtr _keys_ = keys.GetNativePointer();
    if (_keys_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _values_ = values.GetNativePointer();
    if (_values_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }

    // An id list is used as keys, while the abstract array is reordered to match.
    vtkSortDataArray_Sort_55(_keys_, _values_);
  }
  public static void Sort(vtkIdList keys, vtkIdList values)
  {
    IntPtr _keys_ = keys.GetNativePointer();
    if (_keys_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _values_ = values.GetNativePointer();
    if (_values_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }

    // Both arguments are id lists, and values follow the sorted order of keys.
    vtkSortDataArray_Sort_56(_keys_, _values_);
  }
  public static void Sort(vtkAbstractArray keys)
  {
    IntPtr _keys_ = keys.GetNativePointer();
    if (_keys_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }

    // Only keys are sorted, in place and in ascending order; nothing else is reordered.
    vtkSortDataArray_Sort_57(_keys_);
  }
  public static void Sort(vtkIdList keys)
  {
    IntPtr _keys_ = keys.GetNativePointer();
    if (_keys_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }

    // The id list is sorted in place in ascending order.
    vtkSortDataArray_Sort_58(_keys_);
  }

  /// Sort an array according to a particular component k with k<numComp. keys
  /// becomes a 1-component array of the sorted keys.
  public static void SortArrayByComponent(vtkAbstractArray arr, int k)
  {
    // Only arr is checked here; whether k is below the component count is left to the native side.
    IntPtr _arr_ = arr.GetNativePointer();
    if (_arr_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }

    // Sorting uses component k as the key for each tuple, so whole tuples move together.
    vtkSortDataArray_SortArrayByComponent_59(_arr_, k);
  }

  //! Default Constructor  
  public vtkSortDataArray() : base(false)
  {

    // The flag is set only after the native object is stored; if creation throws, the finally
    // block disposes the base.
    bool _lcMemOwn = false;
    try
    {
      IntPtr _native = vtkSortDataArray_New_60();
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
  public vtkSortDataArray([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {}

  //! Constructor, overridden to pass in native object.
  public vtkSortDataArray(IntPtr native, 
                          [MarshalAs(UnmanagedType.U1)] bool bConst) :
    base(native, bConst)  {}

  /// <summary>
  /// Both dispose paths call base.Dispose, and the finally block makes sure it runs.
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
