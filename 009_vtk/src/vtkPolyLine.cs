/*
 * Wraps a native poly-line cell so managed code can read its class name, make a fresh instance,
 * down-cast to it and call the static sliding-normals routine. Every member first turns the held
 * or supplied native pointer into the expected native type through a Module1 down-cast. It throws
 * ApplicationException when that down-cast yields null, and otherwise forwards to a Module1 entry
 * point. Returned native pointers are wrapped in new managed objects with bConst false.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkPolyLine : vtkCell {
  public new unsafe string GetClassName() {
    global::vtkPolyLine* self = Module1.vtkPolyLinevtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // The native name comes back as a char pointer and is read as an ANSI string, so a null
    // pointer yields null rather than an exception.
    IntPtr ip = new IntPtr((void*)Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)self));
    return Marshal.PtrToStringAnsi(ip);
  }

  public new unsafe vtkPolyLine NewInstance() {
    global::vtkPolyLine* self = Module1.vtkPolyLinevtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // Wraps the pointer from the native new-instance call in a separate managed object, passing
    // bConst as false.
    vtkPolyLine loc = new vtkPolyLine(new IntPtr((void*)Module1.vtkPolyLinevtkNewInstanceBase(self)), false);
    return loc;
  }

  public static new unsafe vtkPolyLine SafeDownCast(vtkObject o) {
    global::vtkObject* obj = Module1.vtkObjectvtkDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(obj == null) throw new ApplicationException("Could not downcast pointer to native class.");
    vtkPolyLine loc = new vtkPolyLine(new IntPtr((void*)Module1.vtkPolyLinevtkDownCast((global::vtkObjectBase*)obj)), false);
    return loc;
  }

  public static unsafe int GenerateSlidingNormals(vtkPoints arg0, vtkCellArray arg1, vtkDataArray arg2) {
    // Arguments are checked in the order points, lines, normals, and the first failing down-cast
    // throws. A null argument raises NullReferenceException before any native call.
    global::vtkPoints* points = Module1.vtkPointsvtkDownCast((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
    if(points == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::vtkCellArray* lines = Module1.vtkCellArrayvtkDownCast((global::vtkObjectBase*)arg1.GetNativePointer().ToPointer());
    if(lines == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::vtkDataArray* normals = Module1.vtkDataArrayvtkDownCast((global::vtkObjectBase*)arg2.GetNativePointer().ToPointer());
    if(normals == null) throw new ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkPolyLineGenerateSlidingNormalsBase(points, lines, normals);
    return ret;

  }

  public unsafe vtkPolyLine() : base(false) {
    bool loc_b = false;
    try {
      // If allocation or SetNativePointer throws, loc_b stays false and the finally block disposes
      // the half-built wrapper; on success it is left alone.
      IntPtr loc = new IntPtr((void*)Module1.vtkPolyLinevtkNew());
      base.SetNativePointer(loc);
      loc_b = true;
    } finally {
      if(!loc_b) base.Dispose(true);
    }
  }

  public vtkPolyLine([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkPolyLine(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
