/*
 * Gives managed code access to a native homogeneous ray integrator. Every member forwards this
 * wrapper's native pointer, or the pointer of another vtkObject, to a native entry point. Results
 * are returned either as ANSI strings or as new wrappers built with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkUnstructuredGridHomogeneousRayIntegrator : vtkUnstructuredGridVolumeRayIntegrator
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        // The call reads m_instance, so the wrapper must already hold a native pointer, set by the
        // parameterless or pointer-taking constructor.
        tempvalue = vtkUnstructuredGridHomogeneousRayIntegrator_vtkUnstructuredGridHomogeneousRayIntegrator_GetClassName_01(tempthisptr.ToPointer());
      }
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkUnstructuredGridHomogeneousRayIntegrator NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridHomogeneousRayIntegrator_vtkUnstructuredGridHomogeneousRayIntegrator_NewInstance_02(tempthisptr.ToPointer());
      }
      // The new native object comes from this instance's pointer and is wrapped with bConst set to
      // false.
      return  new vtkUnstructuredGridHomogeneousRayIntegrator(tempvalue, false);
    }

    public static new vtkUnstructuredGridHomogeneousRayIntegrator SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridHomogeneousRayIntegrator_vtkUnstructuredGridHomogeneousRayIntegrator_SafeDownCast_03(tempthisptr.ToPointer());
      }
      // A wrapper is built whatever pointer comes back, so the result of this method is never
      // null.
      return  new vtkUnstructuredGridHomogeneousRayIntegrator(tempvalue, false);
    }

    /// <summary>
    /// The base is called with false, and the native object is attached afterwards; a failure in
    /// between disposes this wrapper.
    /// </summary>
    public vtkUnstructuredGridHomogeneousRayIntegrator():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkUnstructuredGridHomogeneousRayIntegrator_vtkUnstructuredGridHomogeneousRayIntegrator_vtkUnstructuredGridHomogeneousRayIntegrator_04();
        }
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkUnstructuredGridHomogeneousRayIntegrator(bool donothing): base(donothing) {
    }

    public vtkUnstructuredGridHomogeneousRayIntegrator(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// No resources belong to this class itself, so both paths only pass the flag on to the base.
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
