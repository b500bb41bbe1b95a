/*
 * Wraps a native playback representation for managed callers. It adds no state or methods beyond
 * the class name, instance creation, downcasting and construction. Each call forwards the pointer
 * from GetCppThis, and new wrappers come from native pointers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public unsafe partial class vtkPlaybackRepresentation : vtkBorderRepresentation  {
  new public string GetClassName() {
    IntPtr ip = vtkPlaybackRepresentation_GetClassName_18(GetCppThis());
    return (Marshal.PtrToStringAnsi(ip));
  }
  new public vtkPlaybackRepresentation NewInstance() {
    {  var loc_ret  = vtkPlaybackRepresentation_NewInstance_19(GetCppThis());
      vtkPlaybackRepresentation loc_nw = new vtkPlaybackRepresentation(loc_ret, false);
      return loc_nw;
    }
  }
  new public static vtkPlaybackRepresentation SafeDownCast(vtkObject o) {
    {  var loc_ret  = vtkPlaybackRepresentation_SafeDownCast_20(o.GetCppThis());
      vtkPlaybackRepresentation loc_nw = new vtkPlaybackRepresentation(loc_ret, false);
      return loc_nw;
    }
  }
  /// <summary>
  /// If native creation or SetNativePointer throws, the flag is still true and the partly built
  /// wrapper is disposed.
  /// </summary>
  public vtkPlaybackRepresentation()
    : base(false) {
    bool tempHandleRefReturn=true;
    try {
      IntPtr ret = (IntPtr)(vtkPlaybackRepresentation_new_21());
      base.SetNativePointer(ret);
      tempHandleRefReturn=false;
    } finally {
      if (tempHandleRefReturn) Dispose(true);
    }
  }
  public vtkPlaybackRepresentation(bool donothing):base(donothing){}
  public vtkPlaybackRepresentation(IntPtr native, bool bConst):base(native, bConst){}
  /// <summary>
  /// The disposing path calls base.Dispose(true) and returns; the finalizer path calls
  /// base.Dispose(false) alone.
  /// </summary>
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
