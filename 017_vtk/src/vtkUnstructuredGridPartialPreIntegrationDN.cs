/*
 * Wraps a native partial pre-integration object. Instance members pass m_instance to native entry
 * points. The static Psi and BuildPsiTable touch no instance: Psi passes two floats through and
 * returns a float, and BuildPsiTable takes and returns nothing. The constructors create, adopt or
 * defer the native object, and Dispose forwards to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkUnstructuredGridPartialPreIntegration : vtkUnstructuredGridVolumeRayIntegrator
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridPartialPreIntegration_vtkUnstructuredGridPartialPreIntegration_GetClassName_01(tempthisptr.ToPointer());
      }
      // The native string pointer is converted to a managed ANSI string, or to null if it is zero.
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkUnstructuredGridPartialPreIntegration NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridPartialPreIntegration_vtkUnstructuredGridPartialPreIntegration_NewInstance_02(tempthisptr.ToPointer());
      }
      return  new vtkUnstructuredGridPartialPreIntegration(tempvalue, false);
    }

    public static new vtkUnstructuredGridPartialPreIntegration SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridPartialPreIntegration_vtkUnstructuredGridPartialPreIntegration_SafeDownCast_03(tempthisptr.ToPointer());
      }
      // o's pointer is read before the native call, so o must not be null. The result is always a
      // new, non-null wrapper.
      return  new vtkUnstructuredGridPartialPreIntegration(tempvalue, false);
    }

    /// <summary>
    /// Both floats are passed by value with no range check here, and the native float comes back as
    /// is; no instance pointer is involved.
    /// </summary>
    public static new float Psi( float taufD,  float taubD) {
      float tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridPartialPreIntegration_vtkUnstructuredGridPartialPreIntegration__Psi_04(taufD, taubD);
      }
      return tempvalue;
    }

    /// <summary>
    /// Nothing is stored in this wrapper. Whatever this call builds is held on the native side, so
    /// it affects later native calls rather than any managed field.
    /// </summary>
    public static void BuildPsiTable() {
      unsafe {
        vtkUnstructuredGridPartialPreIntegration_vtkUnstructuredGridPartialPreIntegration_BuildPsiTable_05();
      }
    }
    public vtkUnstructuredGridPartialPreIntegration():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkUnstructuredGridPartialPreIntegration_vtkUnstructuredGridPartialPreIntegration_vtkUnstructuredGridPartialPreIntegration_06();
        }
        // The native pointer is attached only after the create call returns. If either step
        // throws, the finally block disposes this wrapper.
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkUnstructuredGridPartialPreIntegration(bool donothing): base(donothing) {
    }

    public vtkUnstructuredGridPartialPreIntegration(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// The empty try with base.Dispose(true) in finally ensures the base teardown runs on the
    /// disposing path.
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
