/*
 * Wraps a native polydata filter and lets callers attach and read back a second vtkPolyData
 * object. Every member converts m_instance through Module1.bxs and throws ApplicationException on
 * a zero result. SetSource converts its argument with Module1.qp and checks it before converting
 * this object, then hands both pointers to Module1.bxv. GetSource reads a pointer back through
 * Module1.bxw and wraps it as vtkPolyData. The parameterless constructor builds the native object
 * with Module1.bxu.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkSmoothPolyDataFilter : vtkPolyDataAlgorithm {
  public new unsafe string GetClassName() {
    global::vtkSmoothPolyDataFilter* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    cppresult = Module1.bxs((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkSmoothPolyDataFilter NewInstance() {
    global::vtkSmoothPolyDataFilter* cppresult;
    IntPtr vtkPointer;
    global::vtkSmoothPolyDataFilter* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxs((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxt(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkSmoothPolyDataFilter(vtkPointer, false);
  }

  public new static unsafe vtkSmoothPolyDataFilter SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkSmoothPolyDataFilter* temp0;

    inPtr = ((vtkObjectBase)o).GetNativePointer();
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxs((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkSmoothPolyDataFilter(inPtr, false);
  }

  public unsafe void SetSource(vtkPolyData source) {
    global::vtkSmoothPolyDataFilter* cppresult;
    global::vtkPolyData* temp0;
    IntPtr temp1;

    // The argument is converted and checked before m_instance is. A source of the wrong native
    // type therefore throws without this filter being touched, and a null source throws
    // NullReferenceException first.
    temp0 = Module1.qp((global::vtkObjectBase*)((vtkObjectBase)source).GetNativePointer().ToPointer());
    if ((IntPtr)temp0 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp1 = m_instance;
    cppresult = Module1.bxs((global::vtkObjectBase*)temp1.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // Both pointers are known to be nonzero by the time Module1.bxv receives them.
    Module1.bxv(cppresult, temp0);
  }

  public unsafe vtkPolyData GetSource() {
    global::vtkSmoothPolyDataFilter* cppresult;
    IntPtr vtkPointer;
    global::vtkPolyData* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxs((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxw(cppresult);

    vtkPointer = new IntPtr(temp0);
    // Each call returns a fresh vtkPolyData wrapper with bConst false. Two calls therefore give
    // two distinct managed objects, even for the same native pointer.
    return new vtkPolyData(vtkPointer, false);
  }

  public unsafe vtkSmoothPolyDataFilter() : base(false) {
    global::vtkSmoothPolyDataFilter* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.bxu();

      vtkPointer = new IntPtr(cppresult);
      // The native object from Module1.bxu is attached before constructed is set. A throw in
      // either step makes the finally block call Dispose(true).
      SetNativePointer(vtkPointer);
      constructed = true;
    }
    finally {
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkSmoothPolyDataFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkSmoothPolyDataFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if (disposing) {
      try {
      }
      finally {
        base.Dispose(true);
      }
    }
    else {
      base.Dispose(false);
    }
  }
}
}
