/*
 * Wraps native directory handling. Instance methods take a path to Open, report a file count,
 * return a file name by index, and test a name for being a directory. Static methods get the
 * working directory and make, delete, rename or create directories by path. Paths go to native
 * code as temporary ANSI copies freed after each call, and native int results are returned as they
 * are. Instance calls validate m_instance through DownCastNative and throw ApplicationException on
 * a zero result.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;

public partial class vtkDirectory : vtkObject {
  public new string GetClassName() {
    IntPtr cppResult =  vtkDirectory_GetClassName_16(DownCastNative(m_instance));
    return Marshal.PtrToStringAnsi(cppResult);
  }
  new public vtkDirectory NewInstance() {
    IntPtr cppResult =  vtkDirectory_NewInstance_17(DownCastNative(m_instance));
    return new vtkDirectory(cppResult, false);
  }
  new public static vtkDirectory SafeDownCast(vtkObject o) {
    IntPtr native = o.GetNativePointer();
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return new vtkDirectory(vtkDirectory_SafeDownCast_20(native), false);
  }
  public int Open(string dir) {
    IntPtr native_dir = Marshal.StringToHGlobalAnsi(dir);
    // The native return value is kept in retVal so the path copy can be freed before it is
    // returned.
    int retVal = (int)vtkDirectory_Open_16(DownCastNative(m_instance), native_dir);
    Marshal.FreeHGlobal(native_dir);
    return retVal;
  }
  public int GetNumberOfFiles() {
    return (int)vtkDirectory_GetNumberOfFiles_17(DownCastNative(m_instance));
  }
  public string GetFile(int index) {
    // index is passed to native code unchecked on the managed side.
    IntPtr cppResult =  vtkDirectory_GetFile_18(DownCastNative(m_instance), index);
    // A zero pointer from native code comes back as null.
    return Marshal.PtrToStringAnsi(cppResult);
  }
  public int FileIsDirectory(string name) {
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    int retVal = (int)vtkDirectory_FileIsDirectory_19(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
    return retVal;
  }
  /// <summary>
  /// The native call fills the unmanaged copy of buf, at most len bytes; that copy is read back and
  /// freed after the returned pointer is read.
  /// </summary>
  public static string GetCurrentWorkingDirectory(string buf, uint len) {
    // PadRight makes the unmanaged copy at least len characters plus a terminator; for example, an
    // empty buf with len 4 becomes four spaces in a five-byte block. A longer buf is left as it
    // is. A len above int.MaxValue turns negative in the cast and makes PadRight throw.
    IntPtr native_buf = Marshal.StringToHGlobalAnsi(buf.PadRight((int)len));
    IntPtr cppResult =  vtkDirectory_GetCurrentWorkingDirectory_20(native_buf, len);
    buf.Remove(0, buf.Length);
    buf.Insert(0, Marshal.PtrToStringAnsi(native_buf));
    string result = Marshal.PtrToStringAnsi(cppResult);
    Marshal.FreeHGlobal(native_buf);
    return result;
  }
  public static int MakeDirectory(string dir) {
    IntPtr native_dir = Marshal.StringToHGlobalAnsi(dir);
    int retVal = (int)vtkDirectory_MakeDirectory_21(native_dir);
    Marshal.FreeHGlobal(native_dir);
    return retVal;
  }
  public static int DeleteDirectory(string dir) {
    IntPtr native_dir = Marshal.StringToHGlobalAnsi(dir);
    int retVal = (int)vtkDirectory_DeleteDirectory_22(native_dir);
    Marshal.FreeHGlobal(native_dir);
    return retVal;
  }
  public static int Rename(string oldname, string newname) {
    IntPtr native_oldname = Marshal.StringToHGlobalAnsi(oldname);
    // Both paths are marshaled before the single native call that takes them together, and both
    // are freed afterwards.
    IntPtr native_newname = Marshal.StringToHGlobalAnsi(newname);
    int retVal = (int)vtkDirectory_Rename_24(native_oldname, native_newname);
    Marshal.FreeHGlobal(native_oldname);
    Marshal.FreeHGlobal(native_newname);
    return retVal;
  }
  /// <summary>
  /// Marked Obsolete, so callers are warned at build time, but it still forwards the path to native
  /// code.
  /// </summary>
  [System.Obsolete("This method declared deprecated")]
  public static int CreateDirectory(string dir) {
    IntPtr native_dir = Marshal.StringToHGlobalAnsi(dir);
    int retVal = (int)vtkDirectory_CreateDirectory_26(native_dir);
    Marshal.FreeHGlobal(native_dir);
    return retVal;
  }
  public vtkDirectory() : base(false) {
    // A failure while creating or attaching the native object leaves constructed false, so the
    // finally block disposes the wrapper.
    bool constructed = false;
    try {
      IntPtr ptr = vtkDirectory_vtkDirectory_31();
      SetNativePointer(ptr);
      constructed = true;
    }
    finally {
      if (!constructed) {
        base.Dispose(true);
      }
    }
  }
  public vtkDirectory(bool donothing) : base(donothing) { }
  public vtkDirectory(IntPtr native, bool bConst) : base(native, bConst) { }
  private void ResetPinvokeHandles() {
  }
  private static IntPtr DownCastNative(IntPtr ptr) {
    // Every instance method passes m_instance through this check before calling native code.
    IntPtr native = vtkDirectory_SafeDownCast_20(ptr);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }
  protected override void Dispose(bool disposing) {
    // Both branches call base.Dispose, and the empty try adds no cleanup of its own.
    if (disposing) {
      try {
      }
      finally {
        base.Dispose(disposing);
      }
    } else {
      base.Dispose(disposing);
    }
}
}
}
