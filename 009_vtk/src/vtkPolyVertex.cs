/*
 * Wraps a native poly-vertex cell, exposing only its class name, a fresh-instance call, a
 * down-cast from vtkObject and construction. Each member down-casts the native pointer to the
 * needed type, throws ApplicationException on null, and forwards to a matching Module1 function.
 * Any returned pointer is wrapped with bConst false.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkPolyVertex : vtkCell {
  public new unsafe string GetClassName() {
    global::vtkPolyVertex* self = Module1.vtkPolyVertexvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ip = new IntPtr((void*)Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)self));
    return Marshal.PtrToStringAnsi(ip);
  }

  public new unsafe vtkPolyVertex NewInstance() {
    global::vtkPolyVertex* self = Module1.vtkPolyVertexvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    vtkPolyVertex loc = new vtkPolyVertex(new IntPtr((void*)Module1.vtkPolyVertexvtkNewInstanceBase(self)), false);
    return loc;
  }

  public static new unsafe vtkPolyVertex SafeDownCast(vtkObject o) {
    // o must be non-null: its native pointer is read before any check, so a null argument raises
    // NullReferenceException.
    global::vtkObject* obj = Module1.vtkObjectvtkDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(obj == null) throw new ApplicationException("Could not downcast pointer to native class.");
    vtkPolyVertex loc = new vtkPolyVertex(new IntPtr((void*)Module1.vtkPolyVertexvtkDownCast((global::vtkObjectBase*)obj)), false);
    return loc;
  }

  public unsafe vtkPolyVertex() : base(false) {
    bool loc_b = false;
    try {
      // Allocation happens after the base constructor has run, so the pointer is attached through
      // SetNativePointer. If either call throws, loc_b stays false and the finally block disposes
      // the partial wrapper.
      IntPtr loc = new IntPtr((void*)Module1.vtkPolyVertexvtkNew());
      base.SetNativePointer(loc);
      loc_b = true;
    } finally {
      if(!loc_b) base.Dispose(true);
    }
  }

  public vtkPolyVertex([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkPolyVertex(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void CsDelete() {
  }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if(disposing) {
      try {
      } finally {
        base.Dispose(disposing);
      }
    } else {
      base.Dispose(disposing);
      return;
    }
  }
} //end of class

} //end of namespace vtk
