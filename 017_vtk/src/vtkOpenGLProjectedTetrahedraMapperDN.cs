/*
 * Wraps a native projected-tetrahedra mapper for managed callers through pointer-passing calls:
 * the instance pointer in m_instance goes out, and strings or new wrappers come back. The
 * parameterless constructor must attach a native object before other members are used. Disposal is
 * forwarded to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkOpenGLProjectedTetrahedraMapper : vtkProjectedTetrahedraMapper
  {
    /// <summary>
    /// Declared with new, so it hides rather than overrides the inherited method. A call through a
    /// base-typed reference runs the base version.
    /// </summary>
    public new string GetClassName() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLProjectedTetrahedraMapper_vtkOpenGLProjectedTetrahedraMapper_GetClassName_01(tempthisptr.ToPointer());
      }
      return Marshal.PtrToStringAnsi(tempvalue);
    }

    public new vtkOpenGLProjectedTetrahedraMapper NewInstance() {
      IntPtr tempthisptr = m_instance;
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLProjectedTetrahedraMapper_vtkOpenGLProjectedTetrahedraMapper_NewInstance_02(tempthisptr.ToPointer());
      }
      return  new vtkOpenGLProjectedTetrahedraMapper(tempvalue, false);
    }

    public static new vtkOpenGLProjectedTetrahedraMapper SafeDownCast( vtkObject o) {
      // o must not be null: its native pointer is read before the native call, so a null argument
      // throws NullReferenceException here.
      IntPtr tempthisptr = o.GetNativePointer();
      IntPtr tempvalue;
      unsafe {
        tempvalue = vtkOpenGLProjectedTetrahedraMapper_vtkOpenGLProjectedTetrahedraMapper_SafeDownCast_03(tempthisptr.ToPointer());
      }
      return  new vtkOpenGLProjectedTetrahedraMapper(tempvalue, false);
    }
    public vtkOpenGLProjectedTetrahedraMapper():base(false) {
      bool created = false;
      try {
        IntPtr tempvalue;
        unsafe {
          tempvalue = vtkOpenGLProjectedTetrahedraMapper_vtkOpenGLProjectedTetrahedraMapper_vtkOpenGLProjectedTetrahedraMapper_04();
        }
        // created becomes true only after SetNativePointer returns, so the finally block disposes
        // only when one of these two steps threw.
        SetNativePointer(tempvalue);
        created = true;
      } finally {
        if (!created) {
          Dispose();
        }
      }
    }

    public vtkOpenGLProjectedTetrahedraMapper(bool donothing): base(donothing) {
    }

    public vtkOpenGLProjectedTetrahedraMapper(IntPtr native, bool bConst): base(native, bConst) {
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
