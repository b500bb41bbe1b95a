/*
 * Wraps a native polydata algorithm object for managed callers. Each member converts m_instance
 * through Module1.byr and throws ApplicationException if that gives zero. It then calls a Module1
 * routine and wraps any returned pointer in a new vtkSphereSource with bConst false. The
 * parameterless constructor creates the native object with Module1.byt.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkSphereSource : vtkPolyDataAlgorithm {
  public new unsafe string GetClassName() {
    global::vtkSphereSource* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    cppresult = Module1.byr((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkSphereSource NewInstance() {
    global::vtkSphereSource* cppresult;
    IntPtr vtkPointer;
    global::vtkSphereSource* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.byr((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bys(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkSphereSource(vtkPointer, false);
  }

  public new static unsafe vtkSphereSource SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkSphereSource* temp0;

    inPtr = ((vtkObjectBase)o).GetNativePointer();
    // The argument goes through Module1.py and is tested for zero. It is then converted again with
    // Module1.byr, the routine the instance methods use.
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.byr((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkSphereSource(inPtr, false);
  }

  public unsafe vtkSphereSource() : base(false) {
    global::vtkSphereSource* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.byt();

      vtkPointer = new IntPtr(cppresult);
      SetNativePointer(vtkPointer);
      constructed = true;
    }
    finally {
      // Runs only if Module1.byt or SetNativePointer threw, disposing the partly built object.
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkSphereSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  /// <summary>
  /// native and bConst go to the base constructor unchanged.
  /// </summary>
  public vtkSphereSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
