/*
 * Wraps a native playback widget. Besides the standard class name, creation, downcast and disposal
 * members, it has one setter that attaches a playback representation by its native pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public unsafe partial class vtkPlaybackWidget : vtkBorderWidget  {
  new public string GetClassName() {
    IntPtr ip = vtkPlaybackWidget_GetClassName_18(GetCppThis());
    return (Marshal.PtrToStringAnsi(ip));
  }
  new public vtkPlaybackWidget NewInstance() {
    {  var loc_ret  = vtkPlaybackWidget_NewInstance_19(GetCppThis());
      vtkPlaybackWidget loc_nw = new vtkPlaybackWidget(loc_ret, false);
      return loc_nw;
    }
  }
  /// <summary>
  /// A null o throws before the native call. Each call returns a fresh wrapper with bConst false.
  /// </summary>
  new public static vtkPlaybackWidget SafeDownCast(vtkObject o) {
    {  var loc_ret  = vtkPlaybackWidget_SafeDownCast_20(o.GetCppThis());
      vtkPlaybackWidget loc_nw = new vtkPlaybackWidget(loc_ret, false);
      return loc_nw;
    }
  }
  /// <summary>
  /// The parameter type accepts only vtkPlaybackRepresentation or a subclass. Its native pointer is
  /// read first, so null throws.
  /// </summary>
  public void  SetRepresentation(vtkPlaybackRepresentation r) {
     vtkPlaybackWidget_SetRepresentation_22(GetCppThis(), r.GetCppThis());
    
  }
  /// <summary>
  /// The flag guards against throws during creation or attachment, since the finally block then
  /// disposes this wrapper.
  /// </summary>
  public vtkPlaybackWidget()
    : base(false) {
    bool tempHandleRefReturn=true;
    try {
      IntPtr ret = (IntPtr)(vtkPlaybackWidget_new_25());
      base.SetNativePointer(ret);
      tempHandleRefReturn=false;
    } finally {
      if (tempHandleRefReturn) Dispose(true);
    }
  }
  public vtkPlaybackWidget(bool donothing):base(donothing){}
  public vtkPlaybackWidget(IntPtr native, bool bConst):base(native, bConst){}
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if ( disposing ) {
      try {
      
      } finally {
        base.Dispose(true);
      }
      return;
    }

    base.Dispose(false);
  }
}
}
