/*
 * Binds the managed vtkOpenGLHAVSVolumeMapper to a native object. Each instance member passes the
 * pointer in m_instance to a native entry point and turns the result into a string or a new
 * wrapper. The parameterless constructor creates and attaches the native object, and Dispose
 * leaves teardown to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkOpenGLHAVSVolumeMapper : vtkHAVSVolumeMapper
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLHAVSVolumeMapper_vtkOpenGLHAVSVolumeMapper_GetClassName_01(tempthisptr.ToPointer());
      }
      // The pointer from the native call is read as a null-terminated ANSI string.
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkOpenGLHAVSVolumeMapper NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLHAVSVolumeMapper_vtkOpenGLHAVSVolumeMapper_NewInstance_02(tempthisptr.ToPointer());
      }
      return  new vtkOpenGLHAVSVolumeMapper(tempvalue, false);
    }

    public static new vtkOpenGLHAVSVolumeMapper SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLHAVSVolumeMapper_vtkOpenGLHAVSVolumeMapper_SafeDownCast_03(tempthisptr.ToPointer());
      }
      return  new vtkOpenGLHAVSVolumeMapper(tempvalue, false);
    }
    /// <summary>
    /// The base gets false so it does not build a native object of its own. If the native create or
    /// SetNativePointer throws, created stays false and the finally block disposes the half-built
    /// wrapper before the exception moves on.
    /// </summary>
    public vtkOpenGLHAVSVolumeMapper():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkOpenGLHAVSVolumeMapper_vtkOpenGLHAVSVolumeMapper_vtkOpenGLHAVSVolumeMapper_04();
        }
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkOpenGLHAVSVolumeMapper(bool donothing): base(donothing) {
    }

    public vtkOpenGLHAVSVolumeMapper(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    protected override void Dispose(bool disposing) {
      if (disposing) {
        try {
        } finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  }
}
