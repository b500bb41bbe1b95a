/*
 * Binds a native pre-integration object to managed code by passing native pointers to matching
 * native functions. Strings are read back as ANSI text and objects are returned as new wrappers.
 * The parameterless constructor creates the native object and cleans up if attaching it fails.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkUnstructuredGridPreIntegration : vtkUnstructuredGridVolumeRayIntegrator
  {
    /// <summary>
    /// Hides the inherited GetClassName with new; which version runs depends on the static type of
    /// the reference used.
    /// </summary>
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridPreIntegration_vtkUnstructuredGridPreIntegration_GetClassName_01(tempthisptr.ToPointer());
      }
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkUnstructuredGridPreIntegration NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridPreIntegration_vtkUnstructuredGridPreIntegration_NewInstance_02(tempthisptr.ToPointer());
      }
      // A new managed wrapper is made on every call, with bConst passed as false.
      return  new vtkUnstructuredGridPreIntegration(tempvalue, false);
    }

    /// <summary>
    /// Static and hidden with new. It reads o's native pointer, so a null o throws before the
    /// native call is reached.
    /// </summary>
    public static new vtkUnstructuredGridPreIntegration SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridPreIntegration_vtkUnstructuredGridPreIntegration_SafeDownCast_03(tempthisptr.ToPointer());
      }
      return  new vtkUnstructuredGridPreIntegration(tempvalue, false);
    }
    /// <summary>
    /// The base receives false so the native object is created here and attached with
    /// SetNativePointer; a throw before created is set triggers Dispose.
    /// </summary>
    public vtkUnstructuredGridPreIntegration():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkUnstructuredGridPreIntegration_vtkUnstructuredGridPreIntegration_vtkUnstructuredGridPreIntegration_04();
        }
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkUnstructuredGridPreIntegration(bool donothing): base(donothing) {
    }

    public vtkUnstructuredGridPreIntegration(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// Both paths forward disposing to the base unchanged.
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
