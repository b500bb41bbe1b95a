/*
 * Wraps a native prop assembly whose parts are other props, letting managed code add parts, remove
 * them and fetch them as a collection. AddPart and RemovePart down-cast the argument before this
 * object, throwing ApplicationException on the first null result. They then forward both pointers
 * to the matching Module1 function. GetParts wraps the returned native collection pointer in a new
 * vtkPropCollection on every call.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;


public class vtkPropAssembly : vtkProp {
  public new unsafe string GetClassName() {
    global::vtkPropAssembly* self = Module1.vtkPropAssemblyvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ip = new IntPtr((void*)Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)self));
    return Marshal.PtrToStringAnsi(ip);
  }

  public new unsafe vtkPropAssembly NewInstance() {
    global::vtkPropAssembly* self = Module1.vtkPropAssemblyvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    vtkPropAssembly loc = new vtkPropAssembly(new IntPtr((void*)Module1.vtkPropAssemblyvtkNewInstanceBase(self)), false);
    return loc;
  }

  public static new unsafe vtkPropAssembly SafeDownCast(vtkObject o) {
    global::vtkObject* obj = Module1.vtkObjectvtkDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
    if(obj == null) throw new ApplicationException("Could not downcast pointer to native class.");
    vtkPropAssembly loc = new vtkPropAssembly(new IntPtr((void*)Module1.vtkPropAssemblyvtkDownCast((global::vtkObjectBase*)obj)), false);
    return loc;
  }

  public new unsafe void AddPart(vtkProp arg0) {
    // arg0 is down-cast only to vtkProp, so any prop subclass is accepted, another vtkPropAssembly
    // included. A null arg0 throws NullReferenceException.
    global::vtkProp* part = Module1.vtkPropvtkDownCast((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
    if(part == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::vtkPropAssembly* self = Module1.vtkPropAssemblyvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkPropAssemblyAddPartBase(self, part);

  }

  public new unsafe void RemovePart(vtkProp arg0) {
    global::vtkProp* part = Module1.vtkPropvtkDownCast((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
    if(part == null) throw new ApplicationException("Could not downcast pointer to native class.");
    global::vtkPropAssembly* self = Module1.vtkPropAssemblyvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // This method neither disposes nor changes the managed arg0 wrapper; only the native call
    // receives the part.
    Module1.vtkPropAssemblyRemovePartBase(self, part);

  }

  public unsafe vtkPropCollection GetParts() {
    global::vtkPropAssembly* self = Module1.vtkPropAssemblyvtkDownCast((global::vtkObjectBase*)m_instance.ToPointer());
    if(self == null) throw new ApplicationException("Could not downcast pointer to native class.");
    // Each call builds a new wrapper with bConst false around the native collection pointer.
    // Wrappers from two calls are therefore distinct managed objects even if they point at the
    // same native collection.
    vtkPropCollection ret = new vtkPropCollection(new IntPtr((void*)Module1.vtkPropAssemblyGetPartsBase(self)), false);
    return ret;

  }

  public unsafe vtkPropAssembly() : base(false) {
    bool loc_b = false;
    try {
      // A throw here leaves loc_b false, and the finally block disposes the partial wrapper
      // instead of leaving it without a native object.
      IntPtr loc = new IntPtr((void*)Module1.vtkPropAssemblyvtkNew());
      base.SetNativePointer(loc);
      loc_b = true;
    } finally {
      if(!loc_b) base.Dispose(true);
    }
  }

  public vtkPropAssembly([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkPropAssembly(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  private void CsDelete() {
  }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // Both branches end in base.Dispose with the same flag, since the class keeps no managed state
    // of its own to release.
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
