/*
 * Exposes a native ray-cast image display helper to managed code. Each wrapper holds a native
 * pointer, and every call hands that pointer to a matching native function. The constructors
 * either create a native object, forward a flag to the base, or adopt a pointer already held.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkOpenGLRayCastImageDisplayHelper : vtkRayCastImageDisplayHelper
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLRayCastImageDisplayHelper_vtkOpenGLRayCastImageDisplayHelper_GetClassName_01(tempthisptr.ToPointer());
      }
      // If the native call returns a zero pointer, Marshal.PtrToStringAnsi yields null rather than
      // an empty string.
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkOpenGLRayCastImageDisplayHelper NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLRayCastImageDisplayHelper_vtkOpenGLRayCastImageDisplayHelper_NewInstance_02(tempthisptr.ToPointer());
      }
      // Each call builds a separate managed wrapper, so two calls give two distinct objects even
      // if the native side returned the same pointer.
      return  new vtkOpenGLRayCastImageDisplayHelper(tempvalue, false);
    }

    public static new vtkOpenGLRayCastImageDisplayHelper SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLRayCastImageDisplayHelper_vtkOpenGLRayCastImageDisplayHelper_SafeDownCast_03(tempthisptr.ToPointer());
      }
      return  new vtkOpenGLRayCastImageDisplayHelper(tempvalue, false);
    }
    public vtkOpenGLRayCastImageDisplayHelper():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkOpenGLRayCastImageDisplayHelper_vtkOpenGLRayCastImageDisplayHelper_vtkOpenGLRayCastImageDisplayHelper_04();
        }
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    /// <summary>
    /// Creates no native object in this class; what the flag does is decided by the base
    /// constructor.
    /// </summary>
    public vtkOpenGLRayCastImageDisplayHelper(bool donothing): base(donothing) {
    }

    public vtkOpenGLRayCastImageDisplayHelper(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// Both branches forward the same disposing flag. The finally around the empty try makes
    /// base.Dispose(true) run in every disposing case.
    /// </summary>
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
