/*
 * Drives a native puzzle object from managed code. Every member converts m_instance through
 * Module1.byg, and a zero result throws ApplicationException before the native call. Reset, the
 * two Move methods, SetPoint and MovePoint forward their arguments unchanged to separate Module1
 * routines. SetPoint is the only one that returns a value. Disposal with disposing true runs
 * ReleaseManagedResources before the base cleanup, and the parameterless constructor creates the
 * native object with Module1.byl.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkSpherePuzzle : vtkPolyDataAlgorithm {
  public new unsafe string GetClassName() {
    global::vtkSpherePuzzle* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    cppresult = Module1.byg((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkSpherePuzzle NewInstance() {
    global::vtkSpherePuzzle* cppresult;
    IntPtr vtkPointer;
    global::vtkSpherePuzzle* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.byg((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.byk(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkSpherePuzzle(vtkPointer, false);
  }

  public new static unsafe vtkSpherePuzzle SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkSpherePuzzle* temp0;

    inPtr = ((vtkObjectBase)o).GetNativePointer();
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.byg((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkSpherePuzzle(inPtr, false);
  }

  public unsafe void Reset() {
    global::vtkSpherePuzzle* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.byg((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // Takes no arguments and leaves managed state alone. Only the native object is acted on,
    // through Module1.bym.
    Module1.bym(cppresult);
  }

  public unsafe void MoveHorizontal(int section, int percentage, int rightFlag) {
    global::vtkSpherePuzzle* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.byg((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // section, percentage and rightFlag are passed unchanged, with no range test. rightFlag is an
    // int, not a bool, so a call such as MoveHorizontal(1, 50, 0) sends 1, 50 and 0 exactly as
    // given.
    Module1.byn(cppresult, section, percentage, rightFlag);
  }

  public unsafe void MoveVertical(int section, int percentage, int rightFlag) {
    global::vtkSpherePuzzle* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.byg((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // Same argument handling as MoveHorizontal, routed to Module1.byo instead of byn.
    Module1.byo(cppresult, section, percentage, rightFlag);
  }

  public unsafe int SetPoint(double x, double y, double z) {
    global::vtkSpherePuzzle* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.byg((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // The int from Module1.byp is returned as is. This method gives no meaning to its value.
    return Module1.byp(cppresult, x, y, z);
  }

  public unsafe void MovePoint(int percentage) {
    global::vtkSpherePuzzle* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.byg((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    Module1.byq(cppresult, percentage);
  }

  public unsafe vtkSpherePuzzle() : base(false) {
    global::vtkSpherePuzzle* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.byl();

      vtkPointer = new IntPtr(cppresult);
      SetNativePointer(vtkPointer);
      // Set only after Module1.byl and SetNativePointer both succeed. Otherwise the finally block
      // disposes this object.
      constructed = true;
    }
    finally {
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkSpherePuzzle([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkSpherePuzzle(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }

  /// <summary>
  /// Empty. Dispose(true) calls it before base.Dispose, so managed cleanup added here runs only
  /// when disposing is true, never on the false path.
  /// </summary>
  void ReleaseManagedResources() {
  }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if (disposing) {
      try {
        ReleaseManagedResources();
      }
      finally {
        // base.Dispose(true) sits in finally, so it still runs if ReleaseManagedResources throws.
        base.Dispose(true);
      }
    }
    else {
      base.Dispose(false);
    }
  }
}
}
