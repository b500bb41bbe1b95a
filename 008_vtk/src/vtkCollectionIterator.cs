/*
 * Wraps a native collection iterator from the vtkCommon library, exposing traversal calls to
 * managed code through Cdecl P/Invoke entry points. The wrapper holds no fields of its own beyond
 * the inherited pointer, so any traversal position lives in the native object and is shared by all
 * wrappers of that pointer. Each instance method casts the inherited pointer to the iterator class
 * and throws ApplicationException when the cast yields zero. Only then does it forward to the
 * matching native function. Objects handed back, such as the current item, are wrapped in new
 * managed vtkObject instances.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkCollectionIterator : vtkObject {
  private const string NativeLibrary = "vtkCommon";

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkCollectionIterator_Cast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkObject_Cast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkObjectBase_GetClassName(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkCollectionIterator_NewInstance(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern void vtkCollectionIterator_InitTraversal(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern void vtkCollectionIterator_GoToFirstItem(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern void vtkCollectionIterator_GoToNextItem(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern int vtkCollectionIterator_IsDoneWithTraversal(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkCollectionIterator_GetCurrentObject(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkCollectionIterator_GetObject(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkCollectionIterator_New();

  public new  string GetClassName()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkObjectBase_GetClassName(ret_);
    // Marshal.PtrToStringAnsi copies the native ANSI text into a new managed string.
    return Marshal.PtrToStringAnsi(Ret);
  }

  public new  vtkCollectionIterator NewInstance()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkCollectionIterator_NewInstance(ret_);
    return new vtkCollectionIterator(Ret, false);
  }

  /// <summary>
  /// A zero from the generic object cast throws, and the pointer from the iterator cast is then
  /// wrapped in a new iterator. A null o throws NullReferenceException at GetNativePointer.
  /// </summary>
  public static new vtkCollectionIterator SafeDownCast(vtkObject o)
  {
    IntPtr Ret;
    IntPtr pRet = o.GetNativePointer();
    IntPtr tmp = vtkObject_Cast(pRet);
    if (tmp == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkCollectionIterator_Cast(tmp);
    return new vtkCollectionIterator(Ret, false);
  }

  public  void InitTraversal()
  {
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    vtkCollectionIterator_InitTraversal(ret_);
  }

  public  void GoToFirstItem()
  {
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    vtkCollectionIterator_GoToFirstItem(ret_);
  }

  public  void GoToNextItem()
  {
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    vtkCollectionIterator_GoToNextItem(ret_);
  }

  /// <summary>
  /// The native int result is returned as is, with no conversion to bool.
  /// </summary>
  public  int IsDoneWithTraversal()
  {
    int Ret;
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkCollectionIterator_IsDoneWithTraversal(ret_);
    return Ret;
  }

  /// <summary>
  /// A new vtkObject wrapper is made on every call, so two calls at the same position give distinct
  /// managed objects around one native pointer.
  /// </summary>
  public  vtkObject GetCurrentObject()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkCollectionIterator_GetCurrentObject(ret_);
    return new vtkObject(Ret, false);
  }

  /// <summary>
  /// The Obsolete attribute makes the compiler warn at each call site. The body follows the same
  /// cast-and-wrap steps as GetCurrentObject but calls a different native entry.
  /// </summary>
  [Obsolete("This method declared deprecated")]
  public  vtkObject GetObject()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkCollectionIterator_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkCollectionIterator_GetObject(ret_);
    return new vtkObject(Ret, false);
  }

  public vtkCollectionIterator() : base(false)
  {
    bool created = false;
    try {
      // If native creation or SetNativePointer throws, created stays false, and the finally block
      // disposes the wrapper before the exception leaves the constructor.
      IntPtr Ret = vtkCollectionIterator_New();
      SetNativePointer(Ret);
      created = true;
    } finally {
      if (!created) base.Dispose(true);
    }
  }

  /// <summary>
  /// Passes the flag straight to the base constructor and creates no native iterator itself.
  /// </summary>
  public vtkCollectionIterator(bool donothing) : base(donothing)
  {
  }

  /// <summary>
  /// Adopts an existing native pointer instead of creating one; the pointer and flag go to the base
  /// constructor unchanged.
  /// </summary>
  public vtkCollectionIterator(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

  private void Destroy()
  {
  }

  protected override void Dispose(bool disposing)
  {
    if (disposing)
      {
      // The finally block makes base disposal run even if Destroy throws.
      try { Destroy(); }
      finally { base.Dispose(true); }
    }
    else
	base.Dispose(false);
  }


}
}
