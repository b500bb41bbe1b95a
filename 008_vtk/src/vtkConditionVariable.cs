/*
 * Wraps a native condition variable from the vtkCommon library so managed threads can signal,
 * broadcast and wait on it through Cdecl P/Invoke calls. Each instance method casts the inherited
 * pointer to the condition variable class and throws ApplicationException if the cast yields zero.
 * Wait also needs a vtkMutexLock wrapper, whose pointer is cast and checked the same way before
 * the native wait runs. The wrapper itself holds no state besides the inherited pointer.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkConditionVariable : vtkObject {
  private const string NativeLibrary = "vtkCommon";

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkConditionVariable_Cast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkObject_Cast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkMutexLock_Cast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkObjectBase_GetClassName(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkConditionVariable_NewInstance(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern void vtkConditionVariable_Signal(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern void vtkConditionVariable_Broadcast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern int vtkConditionVariable_Wait(IntPtr obj, IntPtr mutex);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkConditionVariable_New();

  public new  string GetClassName()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkConditionVariable_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkObjectBase_GetClassName(ret_);
    return Marshal.PtrToStringAnsi(Ret);
  }

  public new  vtkConditionVariable NewInstance()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkConditionVariable_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkConditionVariable_NewInstance(ret_);
    return new vtkConditionVariable(Ret, false);
  }

  /// <summary>
  /// A zero from the generic object cast throws, while a zero from the condition variable cast
  /// yields null. A null o throws NullReferenceException at GetNativePointer.
  /// </summary>
  public static new vtkConditionVariable SafeDownCast(vtkObject o)
  {
    IntPtr Ret;
    IntPtr pRet = o.GetNativePointer();
    IntPtr tmp = vtkObject_Cast(pRet);
    if (tmp == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkConditionVariable_Cast(tmp);
    if (Ret == IntPtr.Zero)
      return null;
    return new vtkConditionVariable(Ret, false);
  }

  public  void Signal()
  {
    IntPtr ret_ =  vtkConditionVariable_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    vtkConditionVariable_Signal(ret_);
  }

  public  void Broadcast()
  {
    IntPtr ret_ =  vtkConditionVariable_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    vtkConditionVariable_Broadcast(ret_);
  }

  /// <summary>
  /// The mutex is cast and checked before the condition variable, so a mutex of the wrong class
  /// throws without touching this object. A null mutex throws NullReferenceException at
  /// GetNativePointer, and the native int result is returned unchanged.
  /// </summary>
  public  int Wait(vtkMutexLock mutex)
  {
    int Ret;
    IntPtr pmutex = mutex.GetNativePointer();
    IntPtr tmpmutex = vtkMutexLock_Cast(pmutex);
    if (tmpmutex == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret_ =  vtkConditionVariable_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkConditionVariable_Wait(ret_, tmpmutex);
    return Ret;
  }

  public vtkConditionVariable() : base(false)
  {
    bool created = false;
    try {
      // If native creation or SetNativePointer throws, created stays false, and the finally block
      // disposes the wrapper before the exception propagates.
      IntPtr Ret = vtkConditionVariable_New();
      SetNativePointer(Ret);
      created = true;
    } finally {
      if (!created) base.Dispose(true);
    }
  }

  public vtkConditionVariable(bool donothing) : base(donothing)
  {
  }

  /// <summary>
  /// Adopts an existing native pointer instead of creating one; the pointer and flag go to the base
  /// constructor unchanged.
  /// </summary>
  public vtkConditionVariable(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

  private void Destroy()
  {
  }

  protected override void Dispose(bool disposing)
  {
    // Both branches pass the same disposing flag on to the base Dispose.
    if (disposing)
      {
      base.Dispose(true);
    }
    else
	base.Dispose(false);
  }


}
}
