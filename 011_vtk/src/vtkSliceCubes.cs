/*
 * Wraps a native object as a direct vtkObject subclass, with Write and Update forwarding to native
 * routines. Every member converts m_instance through Module1.bxn and throws ApplicationException
 * on a zero result, so no native routine receives a null pointer. NewInstance and SafeDownCast
 * wrap the pointers they get back in new vtkSliceCubes objects with bConst false. The
 * parameterless constructor creates the native object with Module1.bxq and attaches it through
 * SetNativePointer.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkSliceCubes : vtkObject {
  public new unsafe string GetClassName() {
    global::vtkSliceCubes* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    cppresult = Module1.bxn((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkSliceCubes NewInstance() {
    global::vtkSliceCubes* cppresult;
    IntPtr vtkPointer;
    global::vtkSliceCubes* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxn((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxo(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkSliceCubes(vtkPointer, false);
  }

  public new static unsafe vtkSliceCubes SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkSliceCubes* temp0;

    inPtr = ((vtkObjectBase)o).GetNativePointer();
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxn((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkSliceCubes(inPtr, false);
  }

  /// <summary>
  /// Declared new, so this hides the base member rather than overriding it. A call made through a
  /// variable typed as vtkObject runs the base version, not this forwarder to Module1.bxp.
  /// </summary>
  public new unsafe void Write() {
    global::vtkSliceCubes* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.bxn((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    Module1.bxp(cppresult);
  }

  /// <summary>
  /// Also hidden with new. After the same zero check it forwards to Module1.bxr, taking and
  /// returning nothing.
  /// </summary>
  public new unsafe void Update() {
    global::vtkSliceCubes* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.bxn((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    Module1.bxr(cppresult);
  }

  public unsafe vtkSliceCubes() : base(false) {
    global::vtkSliceCubes* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.bxq();

      vtkPointer = new IntPtr(cppresult);
      SetNativePointer(vtkPointer);
      constructed = true;
    }
    finally {
      // Runs only when Module1.bxq or SetNativePointer threw, so the partly built object is
      // disposed before the exception propagates.
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkSliceCubes([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  /// <summary>
  /// bConst is forwarded as given. Every wrapper created inside this class passes false.
  /// </summary>
  public vtkSliceCubes(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
