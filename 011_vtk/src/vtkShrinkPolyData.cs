/*
 * Exposes a native object through a managed vtkPolyDataAlgorithm subclass. Every instance method
 * first converts m_instance with Module1.bxh and throws ApplicationException when that gives a
 * zero pointer. It then forwards to a Module1 routine and wraps any returned pointer in a new
 * managed object. The parameterless constructor creates the native object with Module1.bxj and
 * stores it through SetNativePointer. The two other constructors pass their arguments to the base
 * class untouched.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkShrinkPolyData : vtkPolyDataAlgorithm {
  public new unsafe string GetClassName() {
    global::vtkShrinkPolyData* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    // A zero result means the stored pointer did not convert to this native type. Throwing here
    // keeps that zero from reaching the string call below.
    cppresult = Module1.bxh((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkShrinkPolyData NewInstance() {
    global::vtkShrinkPolyData* cppresult;
    IntPtr vtkPointer;
    global::vtkShrinkPolyData* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxh((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxi(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkShrinkPolyData(vtkPointer, false);
  }

  public new static unsafe vtkShrinkPolyData SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkShrinkPolyData* temp0;

    // A null o throws NullReferenceException here, before any native call is made.
    inPtr = ((vtkObjectBase)o).GetNativePointer();
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxh((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkShrinkPolyData(inPtr, false);
  }

  public unsafe vtkShrinkPolyData() : base(false) {
    global::vtkShrinkPolyData* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.bxj();

      vtkPointer = new IntPtr(cppresult);
      SetNativePointer(vtkPointer);
      // Set only after SetNativePointer returns. If Module1.bxj or SetNativePointer throws, this
      // stays false and the finally block disposes the half-built object.
      constructed = true;
    }
    finally {
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkShrinkPolyData([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkShrinkPolyData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
