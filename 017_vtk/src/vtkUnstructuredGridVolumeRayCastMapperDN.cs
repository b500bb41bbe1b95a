/*
 * Exposes a native unstructured-grid ray-cast mapper to managed code. Each member passes the
 * native pointer in m_instance, or another object's pointer, to a native entry point. CastRays
 * forwards a thread index and thread count to the native mapper. Construction attaches the native
 * object or disposes the wrapper on failure, and Dispose defers to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkUnstructuredGridVolumeRayCastMapper : vtkUnstructuredGridVolumeMapper
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeRayCastMapper_vtkUnstructuredGridVolumeRayCastMapper_GetClassName_01(tempthisptr.ToPointer());
      }
      // Converts the native ANSI string pointer; a zero pointer gives null.
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkUnstructuredGridVolumeRayCastMapper NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeRayCastMapper_vtkUnstructuredGridVolumeRayCastMapper_NewInstance_02(tempthisptr.ToPointer());
      }
      return  new vtkUnstructuredGridVolumeRayCastMapper(tempvalue, false);
    }

    /// <summary>
    /// Static and hidden with new. A null o throws when its native pointer is read, and a non-null
    /// result wrapper is always returned.
    /// </summary>
    public static new vtkUnstructuredGridVolumeRayCastMapper SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeRayCastMapper_vtkUnstructuredGridVolumeRayCastMapper_SafeDownCast_03(tempthisptr.ToPointer());
      }
      return  new vtkUnstructuredGridVolumeRayCastMapper(tempvalue, false);
    }

    /// <summary>
    /// Uses this instance's native pointer, so the wrapper must already be attached.
    /// </summary>
    public void CastRays( int threadID,  int threadCount) {
      IntPtr tempthisptr = m_instance;
      unsafe {
        // Both ints go to the native side unchanged, with no range check in this wrapper; for
        // example, threadID 1 and threadCount 4 arrive as 1 and 4.
        vtkUnstructuredGridVolumeRayCastMapper_vtkUnstructuredGridVolumeRayCastMapper_CastRays_04(tempthisptr.ToPointer(), threadID, threadCount);
      }
    }
    public vtkUnstructuredGridVolumeRayCastMapper():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          // The native object is created only after the base constructor has run with false, so
          // the base creates nothing of its own.
          tempvalue = vtkUnstructuredGridVolumeRayCastMapper_vtkUnstructuredGridVolumeRayCastMapper_vtkUnstructuredGridVolumeRayCastMapper_05();
        }
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkUnstructuredGridVolumeRayCastMapper(bool donothing): base(donothing) {
    }

    public vtkUnstructuredGridVolumeRayCastMapper(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// The empty try makes the finally always run base.Dispose(true) on the disposing path.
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
