namespace vtk
{
using System;
using System.Runtime.InteropServices;
/**
 * @class vtkSocketCollection
 * @brief object to hold onto multiple vtkSocket objects
 *
 *
 *  vtkSocketCollection is an object that store multiple vtkSocket objects
 *  and perform operations on them. Such operations include select and
 *  replace.  A select will cause the vtkSocketCollection object to examine
 *  all of the sockets.  This is useful if you are storing server
 *  connections because you can tell which client is sending data.  You can
 *  also wait until data is available on any of the sockets. See select for
 *  an example usage. Another useful method is ReplaceItem. This methods
 *  allows you to perform a recursive search through all objects inside a
 *  collection and swap one object with another.
 * @sa
 * vtkSocket
*/
public partial class vtkSocketCollection : vtkCollection
{
//! Return the classname of this object
  public  string GetClassName()
  {
    // All members downcast the held pointer to a socket collection first and throw if it is not
    // one.
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSocketCollection_GetClassName_39(native);
    return Marshal.PtrToStringAnsi(_richTmp_);
  }

//! Return a new vtkSocketCollection instead of reference counting.
  public new vtkSocketCollection NewInstance()
  {
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSocketCollection_NewInstance_40(native);
    return new vtkSocketCollection(_richTmp_, false);
  }

/**
 *    Standard methods for instances of this class.
*/
  public static new vtkSocketCollection SafeDownCast(vtkObject o)
  {
    IntPtr _o_ = o.GetNativePointer();
    if (_o_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr _richTmp_ = vtkSocketCollection_SafeDownCast_41(_o_);
    return new vtkSocketCollection(_richTmp_, false);
  }

  public  void AddItem(vtkSocket soc)
  {
    // The socket pointer is fetched and checked before this collection's own pointer, so a bad
    // argument throws first.
    IntPtr _soc_ = soc.GetNativePointer();
    if (_soc_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // Only vtkSocket objects are accepted here; the native collection stores soc's pointer.
    vtkSocketCollection_AddItem_42(native, _soc_);
  }

  public  int SelectSockets(uint msec)
  {
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // msec is an unsigned wait time in milliseconds; the int result comes straight from the native
    // select.
    return vtkSocketCollection_SelectSockets_43(native, msec);
  }

  public  vtkSocket GetLastSelectedSocket()
  {
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // The socket pointer is wrapped without a zero check, so if no socket was selected the
    // returned wrapper may hold a zero pointer.
    IntPtr _richTmp_ = vtkSocketCollection_GetLastSelectedSocket_44(native);
    // This wraps the native socket with bConst false and creates no new socket.
    return new vtkSocket(_richTmp_, false);
  }

  public  void ReplaceItem(int i, vtkObject arg1)
  {
    // arg1 is a plain vtkObject; only a zero native pointer is rejected here, not its type.
    IntPtr _arg1_ = arg1.GetNativePointer();
    if (_arg1_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // i is passed to the native side unchecked, so range handling is left to it.
    vtkSocketCollection_ReplaceItem_45(native, i, _arg1_);
  }

  public  void RemoveItem(vtkObject arg0)
  {
    // A null arg0 throws when this call is made; a zero native pointer throws the downcast error.
    IntPtr _arg0_ = arg0.GetNativePointer();
    if (_arg0_ == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    vtkSocketCollection_RemoveItem_46(native, _arg0_);
  }

  public  void RemoveItem(int i)
  {
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    // This overload removes by position; i is passed to the native side without a range check.
    vtkSocketCollection_RemoveItem_47(native, i);
  }

  public  void RemoveAllItems()
  {
    IntPtr native = vtkSocketCollection_SafeDownCast_41(m_instance);
    if (native == IntPtr.Zero)
      {
      throw new System.ApplicationException(
        "Could not downcast pointer to native class.");
      }
    vtkSocketCollection_RemoveAllItems_48(native);
  }

  //! Default Constructor  
  public vtkSocketCollection() : base(false)
  {

    // _lcMemOwn becomes true only after the native collection is stored; if that fails, the
    // finally block disposes the base.
    bool _lcMemOwn = false;
    try
    {
      IntPtr _native = vtkSocketCollection_New_49();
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
  public vtkSocketCollection([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {}

  //! Constructor, overridden to pass in native object.
  public vtkSocketCollection(IntPtr native, 
                             [MarshalAs(UnmanagedType.U1)] bool bConst) :
    base(native, bConst)  {}

  /// <summary>
  /// Both branches end in base.Dispose; the finally block makes that call run even if cleanup
  /// before it throws.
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
