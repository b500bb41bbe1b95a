/*
 * Exposes a native table of named arrays, each with an enabled or disabled setting, so managed
 * code can switch arrays by name, query counts, indices and settings, and copy settings from
 * another selection. Names cross into native code as ANSI copies made by
 * Marshal.StringToHGlobalAnsi and are freed with FreeHGlobal once the native call returns, so
 * native code cannot hold on to those pointers. Each instance method validates m_instance through
 * DownCastNative first, throwing ApplicationException on a zero result. Integer results from
 * native code are cast to int.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;

public partial class vtkDataArraySelection : vtkObject {
  public new string GetClassName() {
    IntPtr cppResult =  vtkDataArraySelection_GetClassName_16(DownCastNative(m_instance));
    return Marshal.PtrToStringAnsi(cppResult);
  }
  new public vtkDataArraySelection NewInstance() {
    IntPtr cppResult =  vtkDataArraySelection_NewInstance_17(DownCastNative(m_instance));
    return new vtkDataArraySelection(cppResult, false);
  }
  new public static vtkDataArraySelection SafeDownCast(vtkObject o) {
    IntPtr native = o.GetNativePointer();
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return new vtkDataArraySelection(vtkDataArraySelection_SafeDownCast_20(native), false);
  }
  public void EnableArray(string name) {
    // A null name gives a zero pointer from StringToHGlobalAnsi, and that zero is passed on to
    // native code as is.
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    vtkDataArraySelection_EnableArray_16(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
  }
  public void DisableArray(string name) {
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    vtkDataArraySelection_DisableArray_17(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
  }
  public int ArrayIsEnabled(string name) {
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    // The result is stored in retVal first so the unmanaged name copy can be freed before
    // returning.
    int retVal = (int)vtkDataArraySelection_ArrayIsEnabled_22(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
    return retVal;
  }
  public int ArrayExists(string name) {
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    int retVal = (int)vtkDataArraySelection_ArrayExists_23(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
    return retVal;
  }
  public void EnableAllArrays() {
    // This is the bulk counterpart of EnableArray and takes no name, so nothing needs to be
    // marshaled or freed.
    vtkDataArraySelection_EnableAllArrays_24(DownCastNative(m_instance));
  }
  public void DisableAllArrays() {
    vtkDataArraySelection_DisableAllArrays_25(DownCastNative(m_instance));
  }
  public int GetNumberOfArrays() {
    return (int)vtkDataArraySelection_GetNumberOfArrays_26(DownCastNative(m_instance));
  }
  public int GetNumberOfArraysEnabled() {
    return (int)vtkDataArraySelection_GetNumberOfArraysEnabled_27(DownCastNative(m_instance));
  }
  public string GetArrayName(int index) {
    IntPtr cppResult =  vtkDataArraySelection_GetArrayName_28(DownCastNative(m_instance), index);
    // PtrToStringAnsi copies the native text into a managed string, and a zero pointer comes back
    // as null.
    return Marshal.PtrToStringAnsi(cppResult);
  }
  public int GetArrayIndex(string name) {
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    int retVal = (int)vtkDataArraySelection_GetArrayIndex_29(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
    return retVal;
  }
  public int GetEnabledArrayIndex(string name) {
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    int retVal = (int)vtkDataArraySelection_GetEnabledArrayIndex_30(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
    return retVal;
  }
  /// <summary>
  /// This overload selects the setting by position. The string overload below marshals the name the
  /// same way EnableArray does.
  /// </summary>
  public int GetArraySetting(int index) {
    return (int)vtkDataArraySelection_GetArraySetting_31(DownCastNative(m_instance), index);
  }
  public int GetArraySetting(string name) {
    IntPtr native_name = Marshal.StringToHGlobalAnsi(name);
    int retVal = (int)vtkDataArraySelection_GetArraySetting_32(DownCastNative(m_instance), native_name);
    Marshal.FreeHGlobal(native_name);
    return retVal;
  }
  public void RemoveAllArrays() {
    vtkDataArraySelection_RemoveAllArrays_33(DownCastNative(m_instance));
  }
  public void CopySelections(vtkDataArraySelection selections) {
    // The source also goes through DownCastNative, so it throws ApplicationException unless it
    // wraps a native object of this class. A null selections throws NullReferenceException.
    IntPtr native_selections = DownCastNative(selections.GetNativePointer());
    vtkDataArraySelection_CopySelections_34(DownCastNative(m_instance), native_selections);
  }
  public vtkDataArraySelection() : base(false) {
    // Construction is guarded as in the iterator wrapper: a failure before constructed is set
    // disposes the wrapper in the finally block.
    bool constructed = false;
    try {
      IntPtr ptr = vtkDataArraySelection_vtkDataArraySelection_39();
      SetNativePointer(ptr);
      constructed = true;
    }
    finally {
      if (!constructed) {
        base.Dispose(true);
      }
    }
  }
  public vtkDataArraySelection(bool donothing) : base(donothing) { }
  public vtkDataArraySelection(IntPtr native, bool bConst) : base(native, bConst) { }
  private void ResetPinvokeHandles() {
  }
  /// <summary>
  /// Because every instance method runs m_instance through this check, a wrapper whose native
  /// object is not of this class fails before any native work.
  /// </summary>
  private static IntPtr DownCastNative(IntPtr ptr) {
    IntPtr native = vtkDataArraySelection_SafeDownCast_20(ptr);
    if (native == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    return native;
  }
  protected override void Dispose(bool disposing) {
    // Both branches call base.Dispose, and the disposing branch has nothing extra to release.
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
