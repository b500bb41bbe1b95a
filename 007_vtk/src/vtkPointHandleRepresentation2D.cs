/*
 * Wraps a native 2D point handle representation. Callers can set and read its cursor shape
 * polydata and set the normal and selected 2D properties. Each method passes the pointer from
 * GetCppThis with its argument's native pointer. Results come back as new managed wrappers rather
 * than cached ones.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public unsafe partial class vtkPointHandleRepresentation2D : vtkHandleRepresentation  {
  new public string GetClassName() {
    IntPtr ip = vtkPointHandleRepresentation2D_GetClassName_18(GetCppThis());
    return (Marshal.PtrToStringAnsi(ip));
  }
  new public vtkPointHandleRepresentation2D NewInstance() {
    {  var loc_ret  = vtkPointHandleRepresentation2D_NewInstance_19(GetCppThis());
      vtkPointHandleRepresentation2D loc_nw = new vtkPointHandleRepresentation2D(loc_ret, false);
      return loc_nw;
    }
  }
  new public static vtkPointHandleRepresentation2D SafeDownCast(vtkObject o) {
    {  var loc_ret  = vtkPointHandleRepresentation2D_SafeDownCast_20(o.GetCppThis());
      vtkPointHandleRepresentation2D loc_nw = new vtkPointHandleRepresentation2D(loc_ret, false);
      return loc_nw;
    }
  }
  /// <summary>
  /// cursorShape.GetCppThis() runs before the native call, so passing null throws
  /// NullReferenceException.
  /// </summary>
  public void  SetCursorShape(vtkPolyData cursorShape) {
     vtkPointHandleRepresentation2D_SetCursorShape_22(GetCppThis(), cursorShape.GetCppThis());
    
  }
  /// <summary>
  /// Builds a new vtkPolyData wrapper with bConst false on every call, so repeated calls return
  /// distinct managed objects.
  /// </summary>
  public vtkPolyData GetCursorShape() {
    {  var loc_ret  = vtkPointHandleRepresentation2D_GetCursorShape_24(GetCppThis());
      vtkPolyData loc_nw = new vtkPolyData(loc_ret, false);
      return loc_nw;
    }
  }
  /// <summary>
  /// Only the native pointer of arg0 is passed on, and a null arg0 throws before the call.
  /// </summary>
  public void  SetProperty(vtkProperty2D arg0) {
     vtkPointHandleRepresentation2D_SetProperty_26(GetCppThis(), arg0.GetCppThis());
    
  }
  /// <summary>
  /// Works like SetProperty but targets the selected-state property.
  /// </summary>
  public void  SetSelectedProperty(vtkProperty2D arg0) {
     vtkPointHandleRepresentation2D_SetSelectedProperty_28(GetCppThis(), arg0.GetCppThis());
    
  }
  /// <summary>
  /// The finally block disposes the wrapper if creating or attaching the native object throws.
  /// </summary>
  public vtkPointHandleRepresentation2D()
    : base(false) {
    bool tempHandleRefReturn=true;
    try {
      IntPtr ret = (IntPtr)(vtkPointHandleRepresentation2D_new_29());
      base.SetNativePointer(ret);
      tempHandleRefReturn=false;
    } finally {
      if (tempHandleRefReturn) Dispose(true);
    }
  }
  public vtkPointHandleRepresentation2D(bool donothing):base(donothing){}
  public vtkPointHandleRepresentation2D(IntPtr native, bool bConst):base(native, bConst){}
  /// <summary>
  /// The disposing path returns after base.Dispose(true), so the base cleanup runs only once per
  /// call.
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
