/*
 * Wraps a native iterator object that derives directly from vtkObject. Instance calls pass
 * m_instance to native entry points and convert the result to a string or a new wrapper. The
 * parameterless constructor creates and attaches the native object, and Dispose forwards to
 * vtkObject.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkUnstructuredGridVolumeRayCastIterator : vtkObject
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeRayCastIterator_vtkUnstructuredGridVolumeRayCastIterator_GetClassName_01(tempthisptr.ToPointer());
      }
      // The returned pointer is read as null-terminated ANSI text; a zero pointer gives null.
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkUnstructuredGridVolumeRayCastIterator NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeRayCastIterator_vtkUnstructuredGridVolumeRayCastIterator_NewInstance_02(tempthisptr.ToPointer());
      }
      // The new native object is produced from this instance and wrapped with bConst false, giving
      // a distinct managed object per call.
      return  new vtkUnstructuredGridVolumeRayCastIterator(tempvalue, false);
    }
    /// <summary>
    /// Creation order matters: base(false) first, then the native create, then SetNativePointer;
    /// any throw in the try leaves created false and disposes the wrapper.
    /// </summary>
    public vtkUnstructuredGridVolumeRayCastIterator():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkUnstructuredGridVolumeRayCastIterator_vtkUnstructuredGridVolumeRayCastIterator_vtkUnstructuredGridVolumeRayCastIterator_03();
        }
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkUnstructuredGridVolumeRayCastIterator(bool donothing): base(donothing) {
    }

    public vtkUnstructuredGridVolumeRayCastIterator(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// The disposing flag is forwarded to vtkObject in both branches.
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
