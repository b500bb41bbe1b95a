/*
 * Wraps a native Z-sweep mapper. Every instance member forwards m_instance to a native entry
 * point. GetMaxPixelListSize and SetMaxPixelListSize read and write through that same native
 * pointer, so the value lives in the native object, not in this wrapper. The parameterless
 * constructor must attach the native object before these accessors are used, and disposal is left
 * to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkUnstructuredGridVolumeZSweepMapper : vtkUnstructuredGridVolumeMapper
  {
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeZSweepMapper_vtkUnstructuredGridVolumeZSweepMapper_GetClassName_01(tempthisptr.ToPointer());
      }
      // The native string pointer is copied into a managed ANSI string; a zero pointer yields
      // null.
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkUnstructuredGridVolumeZSweepMapper NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeZSweepMapper_vtkUnstructuredGridVolumeZSweepMapper_NewInstance_02(tempthisptr.ToPointer());
      }
      return  new vtkUnstructuredGridVolumeZSweepMapper(tempvalue, false);
    }

    public static new vtkUnstructuredGridVolumeZSweepMapper SafeDownCast( vtkObject o) {
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeZSweepMapper_vtkUnstructuredGridVolumeZSweepMapper_SafeDownCast_03(tempthisptr.ToPointer());
      }
      // A new wrapper is returned on every call, so the result is never null even if the native
      // cast gives back a zero pointer.
      return  new vtkUnstructuredGridVolumeZSweepMapper(tempvalue, false);
    }

    /// <summary>
    /// Reads from the native object on every call; the wrapper caches nothing.
    /// </summary>
    public int GetMaxPixelListSize() {
      IntPtr tempthisptr = m_instance;
      int tempvalue;
      unsafe {
        tempvalue = vtkUnstructuredGridVolumeZSweepMapper_vtkUnstructuredGridVolumeZSweepMapper_GetMaxPixelListSize_04(tempthisptr.ToPointer());
      }
      return tempvalue;
    }

    /// <summary>
    /// This wrapper does no range check on size, so zero or negative values reach the native call
    /// as given.
    /// </summary>
    public void SetMaxPixelListSize( int size) {
      IntPtr tempthisptr = m_instance;
      unsafe {
        vtkUnstructuredGridVolumeZSweepMapper_vtkUnstructuredGridVolumeZSweepMapper_SetMaxPixelListSize_05(tempthisptr.ToPointer(), size);
      }
    }
    public vtkUnstructuredGridVolumeZSweepMapper():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkUnstructuredGridVolumeZSweepMapper_vtkUnstructuredGridVolumeZSweepMapper_vtkUnstructuredGridVolumeZSweepMapper_06();
        }
        // If SetNativePointer throws, created stays false and the finally block disposes this
        // wrapper before the exception leaves the constructor.
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkUnstructuredGridVolumeZSweepMapper(bool donothing): base(donothing) {
    }

    public vtkUnstructuredGridVolumeZSweepMapper(IntPtr native, bool bConst): base(native, bConst) {
    }

    private void ___MARSHAL__() {}
    /// <summary>
    /// Both branches pass the disposing flag straight to the base; this class releases nothing of
    /// its own.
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
