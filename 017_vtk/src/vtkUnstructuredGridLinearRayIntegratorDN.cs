/*
 * Wraps a native linear ray integrator. Instance members send the wrapper's native pointer to
 * native entry points and wrap or convert the results. The static Psi needs no instance at all and
 * simply relays three floats and a float result. The parameterless constructor creates the native
 * object and disposes the wrapper if attaching it fails.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkUnstructuredGridLinearRayIntegrator : vtkUnstructuredGridVolumeRayIntegrator
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridLinearRayIntegrator_vtkUnstructuredGridLinearRayIntegrator_GetClassName_01(tempthisptr.ToPointer());
      }
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkUnstructuredGridLinearRayIntegrator NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridLinearRayIntegrator_vtkUnstructuredGridLinearRayIntegrator_NewInstance_02(tempthisptr.ToPointer());
      }
      // The returned pointer is adopted with bConst false; the native object is created from this
      // instance, not from a type lookup in managed code.
      return  new vtkUnstructuredGridLinearRayIntegrator(tempvalue, false);
    }

    public static new vtkUnstructuredGridLinearRayIntegrator SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridLinearRayIntegrator_vtkUnstructuredGridLinearRayIntegrator_SafeDownCast_03(tempthisptr.ToPointer());
      }
      return  new vtkUnstructuredGridLinearRayIntegrator(tempvalue, false);
    }

    /// <summary>
    /// Static, so it uses no m_instance and can be called before any integrator exists. The three
    /// floats go by value to the native function, and its float result is returned unchanged, with
    /// no checks on the arguments here.
    /// </summary>
    public static new float Psi( float length,  float attenuation_front,  float attenuation_back) {
      float tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridLinearRayIntegrator_vtkUnstructuredGridLinearRayIntegrator__Psi_04(length, attenuation_front, attenuation_back);
      }
      return tempvalue;
    }
    public vtkUnstructuredGridLinearRayIntegrator():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkUnstructuredGridLinearRayIntegrator_vtkUnstructuredGridLinearRayIntegrator_vtkUnstructuredGridLinearRayIntegrator_05();
        }
        // SetNativePointer must succeed before created is set; otherwise the finally block calls
        // Dispose and the exception still propagates.
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkUnstructuredGridLinearRayIntegrator(bool donothing): base(donothing) {
    }

    public vtkUnstructuredGridLinearRayIntegrator(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// Disposal is handed entirely to the base with the same flag.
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
