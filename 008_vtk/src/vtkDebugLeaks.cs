/*
 * Gives managed code access to native leak tracking. Static methods record construction and
 * destruction by class name, print current leaks, toggle prompting, and get or set an exit error
 * value. The instance wrapper follows the same pattern as the other classes. The static calls use
 * no m_instance, so they skip the DownCastNative check and can be called without creating an
 * object.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;

public partial class vtkDebugLeaks : vtkObject {
  public new string GetClassName() {
    IntPtr cppResult =  vtkDebugLeaks_GetClassName_16(DownCastNative(m_instance));
    return Marshal.PtrToStringAnsi(cppResult);
  }
  new public vtkDebugLeaks NewInstance() {
    IntPtr cppResult =  vtkDebugLeaks_NewInstance_17(DownCastNative(m_instance));
    return new vtkDebugLeaks(cppResult, false);
  }
  new public static vtkDebugLeaks SafeDownCast(vtkObject o) {
    IntPtr native = o.GetNativePointer();
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return new vtkDebugLeaks(vtkDebugLeaks_SafeDownCast_20(native), false);
  }
  public static void ConstructClass(string classname) {
    // The class name is marshaled as an ANSI copy and freed right after the native call, so the
    // same string can be passed to DestructClass later.
    IntPtr native_classname = Marshal.StringToHGlobalAnsi(classname);
    vtkDebugLeaks_ConstructClass_16(native_classname);
    Marshal.FreeHGlobal(native_classname);
  }
  public static void DestructClass(string classname) {
    IntPtr native_classname = Marshal.StringToHGlobalAnsi(classname);
    vtkDebugLeaks_DestructClass_17(native_classname);
    Marshal.FreeHGlobal(native_classname);
  }
  public static int PrintCurrentLeaks() {
    // The native return value is cast to int and returned unchanged.
    return (int)vtkDebugLeaks_PrintCurrentLeaks_18();
  }
  /// <summary>
  /// Marked Obsolete, so callers are warned at build time, but the call still reaches native code.
  /// </summary>
  [System.Obsolete("This method declared deprecated")]
  public static void PromptUserOn() {
    vtkDebugLeaks_PromptUserOn_19();
  }
  [System.Obsolete("This method declared deprecated")]
  public static void PromptUserOff() {
    vtkDebugLeaks_PromptUserOff_20();
  }
  public static int GetExitError() {
    return (int)vtkDebugLeaks_GetExitError_21();
  }
  public static void SetExitError(int arg0) {
    // arg0 goes to native code unchanged, with no range check on the managed side.
    vtkDebugLeaks_SetExitError_22(arg0);
  }
  public vtkDebugLeaks() : base(false) {
    // If creating or attaching the native object throws, the finally block disposes the wrapper
    // before the exception leaves the constructor.
    bool constructed = false;
    try {
      IntPtr ptr = vtkDebugLeaks_vtkDebugLeaks_27();
      SetNativePointer(ptr);
      constructed = true;
    }
    finally {
      if (!constructed) {
        base.Dispose(true);
      }
    }
  }
  public vtkDebugLeaks(bool donothing) : base(donothing) { }
  public vtkDebugLeaks(IntPtr native, bool bConst) : base(native, bConst) { }
  private void ResetPinvokeHandles() {
  }
  private static IntPtr DownCastNative(IntPtr ptr) {
    // A zero downcast result becomes ApplicationException, which guards GetClassName and
    // NewInstance.
    IntPtr native = vtkDebugLeaks_SafeDownCast_20(ptr);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }
  protected override void Dispose(bool disposing) {
    // Both branches defer to base.Dispose, since this wrapper owns nothing beyond the base object.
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
