/*
 * Wraps a native object as a vtkPolyDataSource subclass that exposes output, reset and input
 * accessors. Each member converts m_instance through Module1.bxx and throws ApplicationException
 * when that yields zero. Output pointers come from Module1.byb, in two overloads, and are wrapped
 * as vtkPolyData. The input pointer comes from Module1.byd and is wrapped as vtkDataSet. Every
 * returned object is a new managed wrapper with bConst false, and the parameterless constructor
 * creates the native object through Module1.bya.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkSpatialRepresentationFilter : vtkPolyDataSource {
  public new unsafe string GetClassName() {
    global::vtkSpatialRepresentationFilter* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    cppresult = Module1.bxx((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkSpatialRepresentationFilter NewInstance() {
    global::vtkSpatialRepresentationFilter* cppresult;
    IntPtr vtkPointer;
    global::vtkSpatialRepresentationFilter* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxx((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxy(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkSpatialRepresentationFilter(vtkPointer, false);
  }

  public new static unsafe vtkSpatialRepresentationFilter SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkSpatialRepresentationFilter* temp0;

    inPtr = ((vtkObjectBase)o).GetNativePointer();
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    // A null o fails at GetNativePointer with NullReferenceException. A zero from Module1.py
    // raises ApplicationException instead.
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxx((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkSpatialRepresentationFilter(inPtr, false);
  }

  public unsafe vtkPolyData GetOutput() {
    global::vtkSpatialRepresentationFilter* cppresult;
    IntPtr vtkPointer;
    global::vtkPolyData* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxx((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // This overload and the level overload below both call Module1.byb. They differ only in
    // whether level is passed.
    temp0 = Module1.byb(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkPolyData(vtkPointer, false);
  }

  public unsafe vtkPolyData GetOutput(int level) {
    global::vtkSpatialRepresentationFilter* cppresult;
    IntPtr vtkPointer;
    global::vtkPolyData* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxx((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // level reaches Module1.byb unchanged, with no range test in managed code. GetOutput(2), for
    // example, passes 2.
    temp0 = Module1.byb(cppresult, level);

    vtkPointer = new IntPtr(temp0);
    return new vtkPolyData(vtkPointer, false);
  }

  public unsafe void ResetOutput() {
    global::vtkSpatialRepresentationFilter* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.bxx((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // No managed state is touched. Only Module1.byc runs on the converted pointer.
    Module1.byc(cppresult);
  }

  public unsafe vtkDataSet GetInput() {
    global::vtkSpatialRepresentationFilter* cppresult;
    IntPtr vtkPointer;
    global::vtkDataSet* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxx((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.byd(cppresult);

    vtkPointer = new IntPtr(temp0);
    // The input comes back as the general vtkDataSet wrapper, not a more specific type. Callers
    // that need a subtype must convert it themselves, for example with a SafeDownCast method.
    return new vtkDataSet(vtkPointer, false);
  }

  public unsafe vtkSpatialRepresentationFilter() : base(false) {
    global::vtkSpatialRepresentationFilter* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.bya();

      vtkPointer = new IntPtr(cppresult);
      // If this call or Module1.bya throws, constructed stays false and the finally block calls
      // Dispose(true).
      SetNativePointer(vtkPointer);
      constructed = true;
    }
    finally {
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkSpatialRepresentationFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkSpatialRepresentationFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  /// <summary>
  /// There are no managed resources of its own. Both branches only forward disposing to the base
  /// class.
  /// </summary>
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
