/*
 * Wraps a native plane widget so managed code can call it. Each method passes the pointer from
 * GetCppThis to a native entry point and converts any result. Scalar setters pass their values
 * straight through. The vector getters copy three doubles into managed arrays, and the two output
 * methods hand caller-owned objects to the native side.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
public unsafe partial class vtkPlaneWidget : vtkPolyDataSourceWidget  {
  /// <summary>
  /// Reads the native name as a null-terminated ANSI string; Marshal.PtrToStringAnsi returns null
  /// if it gets a zero pointer.
  /// </summary>
  new public string GetClassName() {
    IntPtr ip = vtkPlaneWidget_GetClassName_18(GetCppThis());
    return (Marshal.PtrToStringAnsi(ip));
  }
  /// <summary>
  /// Each call wraps the returned pointer in a new managed object with bConst false.
  /// </summary>
  new public vtkPlaneWidget NewInstance() {
    {  var loc_ret  = vtkPlaneWidget_NewInstance_19(GetCppThis());
      vtkPlaneWidget loc_nw = new vtkPlaneWidget(loc_ret, false);
      return loc_nw;
    }
  }
  /// <summary>
  /// o is dereferenced before the native call, so a null argument throws NullReferenceException.
  /// </summary>
  new public static vtkPlaneWidget SafeDownCast(vtkObject o) {
    {  var loc_ret  = vtkPlaneWidget_SafeDownCast_20(o.GetCppThis());
      vtkPlaneWidget loc_nw = new vtkPlaneWidget(loc_ret, false);
      return loc_nw;
    }
  }
  public void  SetResolution(int r) {
     vtkPlaneWidget_SetResolution_21(GetCppThis(), r);
    
  }
  public int  GetResolution() {
    return (int)(vtkPlaneWidget_GetResolution_22(GetCppThis()));
    
  }
  public void  SetOrigin(double x, double y, double z) {
     vtkPlaneWidget_SetOrigin_23(GetCppThis(), x, y, z);
    
  }
  /// <summary>
  /// Copies indices 0, 1 and 2 into a new array, so editing the result leaves the widget unchanged.
  /// The other three getters work the same way.
  /// </summary>
  public double [] GetOrigin() {
    double[] loc_return=new double[3];
    unsafe {
      double* locarr = vtkPlaneWidget_GetOrigin_24(GetCppThis());
      for(uint locctr=0;locctr<3;locctr++) {
        loc_return[locctr] = locarr[locctr];
      }
    }
    return loc_return;
  }
  public void  SetPoint1(double x, double y, double z) {
     vtkPlaneWidget_SetPoint1_25(GetCppThis(), x, y, z);
    
  }
  public double [] GetPoint1() {
    double[] loc_return=new double[3];
    unsafe {
      double* locarr = vtkPlaneWidget_GetPoint1_26(GetCppThis());
      for(uint locctr=0;locctr<3;locctr++) {
        loc_return[locctr] = locarr[locctr];
      }
    }
    return loc_return;
  }
  public void  SetPoint2(double x, double y, double z) {
     vtkPlaneWidget_SetPoint2_27(GetCppThis(), x, y, z);
    
  }
  public double [] GetPoint2() {
    double[] loc_return=new double[3];
    unsafe {
      double* locarr = vtkPlaneWidget_GetPoint2_28(GetCppThis());
      for(uint locctr=0;locctr<3;locctr++) {
        loc_return[locctr] = locarr[locctr];
      }
    }
    return loc_return;
  }
  public void  SetCenter(double x, double y, double z) {
     vtkPlaneWidget_SetCenter_29(GetCppThis(), x, y, z);
    
  }
  public double [] GetCenter() {
    double[] loc_return=new double[3];
    unsafe {
      double* locarr = vtkPlaneWidget_GetCenter_30(GetCppThis());
      for(uint locctr=0;locctr<3;locctr++) {
        loc_return[locctr] = locarr[locctr];
      }
    }
    return loc_return;
  }
  public void  SetNormal(double x, double y, double z) {
     vtkPlaneWidget_SetNormal_31(GetCppThis(), x, y, z);
    
  }
  public double [] GetNormal() {
    double[] loc_return=new double[3];
    unsafe {
      double* locarr = vtkPlaneWidget_GetNormal_32(GetCppThis());
      for(uint locctr=0;locctr<3;locctr++) {
        loc_return[locctr] = locarr[locctr];
      }
    }
    return loc_return;
  }
  /// <summary>
  /// Each of the four SetRepresentationTo methods switches the drawing mode with one argument-free
  /// native call.
  /// </summary>
  public void  SetRepresentationToOff() {
     vtkPlaneWidget_SetRepresentationToOff_33(GetCppThis());
    
  }
  public void  SetRepresentationToOutline() {
     vtkPlaneWidget_SetRepresentationToOutline_34(GetCppThis());
    
  }
  public void  SetRepresentationToWireframe() {
     vtkPlaneWidget_SetRepresentationToWireframe_35(GetCppThis());
    
  }
  public void  SetRepresentationToSurface() {
     vtkPlaneWidget_SetRepresentationToSurface_36(GetCppThis());
    
  }
  /// <summary>
  /// Nothing is returned; the caller allocates pd and its native pointer is passed in, so a null pd
  /// throws before the native call.
  /// </summary>
  public void  GetPolyData(vtkPolyData pd) {
     vtkPlaneWidget_GetPolyData_38(GetCppThis(), pd.GetCppThis());
    
  }
  public void  GetPlane(vtkPlane plane) {
     vtkPlaneWidget_GetPlane_40(GetCppThis(), plane.GetCppThis());
    
  }
  public vtkPlaneWidget()
    : base(false) {
    // The flag stays true until SetNativePointer returns, so a throw in either step disposes the
    // half-built wrapper in the finally block.
    bool tempHandleRefReturn=true;
    try {
      IntPtr ret = (IntPtr)(vtkPlaneWidget_new_44());
      base.SetNativePointer(ret);
      tempHandleRefReturn=false;
    } finally {
      if (tempHandleRefReturn) Dispose(true);
    }
  }
  public vtkPlaneWidget(bool donothing):base(donothing){}
  public vtkPlaneWidget(IntPtr native, bool bConst):base(native, bConst){}
  /// <summary>
  /// With disposing true, base.Dispose(true) runs in the finally block and the return skips
  /// base.Dispose(false). The try is empty because this class holds nothing of its own.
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
