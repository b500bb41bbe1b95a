/*
 * Wraps a native client socket object from the vtkCommon library for managed callers, forwarding
 * each call through P/Invoke with the Cdecl convention. Every instance method first casts the
 * inherited native pointer to the client socket class. If that cast yields zero it throws
 * ApplicationException, so no native function runs on a pointer of the wrong class. A native
 * object is either created by the parameterless constructor or adopted through the pointer
 * constructor, and is released through the inherited Dispose.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkClientSocket : vtkSocket {
  private const string NativeLibrary = "vtkCommon";

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkClientSocket_Cast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkObject_Cast(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkObjectBase_GetClassName(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkClientSocket_NewInstance(IntPtr obj);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern int vtkClientSocket_ConnectToServer(IntPtr obj, IntPtr hostname, int port);

  [DllImport(NativeLibrary, CallingConvention = CallingConvention.Cdecl)]
  private static extern IntPtr vtkClientSocket_New();

  public new  string GetClassName()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkClientSocket_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkObjectBase_GetClassName(ret_);
    return Marshal.PtrToStringAnsi(Ret);
  }

  public new  vtkClientSocket NewInstance()
  {
    IntPtr Ret;
    IntPtr ret_ =  vtkClientSocket_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkClientSocket_NewInstance(ret_);
    return new vtkClientSocket(Ret, false);
  }

  /// <summary>
  /// Casts in two steps. A zero from the generic object cast throws, while a zero from the client
  /// socket cast means the object is of another class and yields null. A null o throws
  /// NullReferenceException at GetNativePointer.
  /// </summary>
  public static new vtkClientSocket SafeDownCast(vtkObject o)
  {
    IntPtr Ret;
    IntPtr pRet = o.GetNativePointer();
    IntPtr tmp = vtkObject_Cast(pRet);
    if (tmp == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    Ret = vtkClientSocket_Cast(tmp);
    if (Ret == IntPtr.Zero)
      return null;
    return new vtkClientSocket(Ret, false);
  }

  public  int ConnectToServer(string hostname, int port)
  {
    IntPtr ostr0;
    int Ret;
    IntPtr ret_ =  vtkClientSocket_Cast(m_instance);
    if (ret_ == IntPtr.Zero)
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    // The hostname is copied into unmanaged ANSI memory for the native call, and that block is
    // freed right after the call. The native int result is returned unchanged.
    ostr0 = Marshal.StringToHGlobalAnsi(hostname);
    Ret = vtkClientSocket_ConnectToServer(ret_, ostr0, port);
    Marshal.FreeHGlobal(ostr0);
    return Ret;
  }

  public vtkClientSocket() : base(false)
  {
    bool created = false;
    try {
      // If creating the native object or storing its pointer throws, created stays false, and the
      // finally block disposes the half-built wrapper before the exception propagates.
      IntPtr Ret = vtkClientSocket_New();
      SetNativePointer(Ret);
      created = true;
    } finally {
      if (!created) base.Dispose(true);
    }
  }

  public vtkClientSocket(bool donothing) : base(donothing)
  {
  }

  public vtkClientSocket(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

  private void Destroy()
  {
  }

  protected override void Dispose(bool disposing)
  {
    if (disposing)
      {
      base.Dispose(true);
    }
    else
	base.Dispose(false);
  }


}
}
