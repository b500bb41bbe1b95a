/*
 * Wraps a native polygon cell and adds two triangulation calls to the usual class-name,
 * new-instance and down-cast members. Each triangulation takes a caller-supplied vtkIdList. The
 * list is down-cast first, then this object, and only when both succeed is the native routine
 * called with them. Its int result is passed back unchanged. Any failed down-cast throws
 * ApplicationException before native code runs.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkPolygon : vtkCell {
  public new unsafe string GetClassName() {
    global::vtkPolygon* self = Module1.vtkPolygonvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ip = new IntPtr((void*)Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)self));
    return Marshal.PtrToStringAnsi(ip);
  }

  public new unsafe vtkPolygon NewInstance() {
    global::vtkPolygon* self = Module1.vtkPolygonvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    vtkPolygon loc = new vtkPolygon(new IntPtr((void*)Module1.vtkPolygonvtkNewInstanceBase(self)), false);
    return loc;
  }

  public static new unsafe vtkPolygon SafeDownCast(vtkObject o) {
    global::vtkObject* obj = Module1.vtkObjectvtkDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(obj == null) throw new ApplicationException("Could not downcast pointer to native class.");
    vtkPolygon loc = new vtkPolygon(new IntPtr((void*)Module1.vtkPolygonvtkDownCast((global::vtkObjectBase*)obj)), false);
    return loc;
  }

  public new unsafe int Triangulate(vtkIdList outTris) {
    // The list is checked before this object, so when both are bad the exception comes from the
    // list. A null outTris throws NullReferenceException first.
    global::vtkIdList* tris = Module1.vtkIdListvtkDownCast((global::vtkObjectBase*)outTris.GetNativePointer().ToPointer());
    if(tris == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::vtkPolygon* self = Module1.vtkPolygonvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // The native int result is returned as is; no managed code interprets it.
    int ret = Module1.vtkPolygonTriangulateBase(self, tris);
    return ret;

  }

  public new unsafe int NonDegenerateTriangulate(vtkIdList outTris) {
    global::vtkIdList* tris = Module1.vtkIdListvtkDownCast((global::vtkObjectBase*)outTris.GetNativePointer().ToPointer());
    if(tris == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::vtkPolygon* self = Module1.vtkPolygonvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // Same order of checks as Triangulate, but this calls the native non-degenerate variant, with
    // outTris handed over as its list.
    int ret = Module1.vtkPolygonNonDegenerateTriangulateBase(self, tris);
    return ret;

  }

  public unsafe vtkPolygon() : base(false) {
    bool loc_b = false;
    try {
      // If allocation or attaching the pointer throws, loc_b stays false and the finally block
      // disposes the partial wrapper.
      IntPtr loc = new IntPtr((void*)Module1.vtkPolygonvtkNew());
      base.SetNativePointer(loc);
      loc_b = true;
    } finally {
      if(!loc_b) base.Dispose(true);
    }
  }

  public vtkPolygon([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkPolygon(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
