/*
 * Wraps a native polydata algorithm that is configured from a vtkSpherePuzzle or from single
 * components. Each member converts m_instance through Module1.bye and throws ApplicationException
 * on a zero result. SetPermutation also converts the puzzle argument first, using the same routine
 * vtkSpherePuzzle uses for its own pointer. NewInstance and SafeDownCast wrap returned pointers
 * with bConst false. The parameterless constructor obtains the native object from Module1.byh.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkSpherePuzzleArrows : vtkPolyDataAlgorithm {
  public new unsafe string GetClassName() {
    global::vtkSpherePuzzleArrows* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    cppresult = Module1.bye((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkSpherePuzzleArrows NewInstance() {
    global::vtkSpherePuzzleArrows* cppresult;
    IntPtr vtkPointer;
    global::vtkSpherePuzzleArrows* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bye((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.byf(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkSpherePuzzleArrows(vtkPointer, false);
  }

  public new static unsafe vtkSpherePuzzleArrows SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkSpherePuzzleArrows* temp0;

    inPtr = ((vtkObjectBase)o).GetNativePointer();
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bye((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkSpherePuzzleArrows(inPtr, false);
  }

  public unsafe void SetPermutation(vtkSpherePuzzle puz) {
    global::vtkSpherePuzzleArrows* cppresult;
    global::vtkSpherePuzzle* temp0;
    IntPtr temp1;

    // puz is converted with Module1.byg and checked before this object's own conversion. A puz of
    // the wrong native type therefore throws before anything reaches Module1.byi, and a null puz
    // throws NullReferenceException.
    temp0 = Module1.byg((global::vtkObjectBase*)((vtkObjectBase)puz).GetNativePointer().ToPointer());
    if ((IntPtr)temp0 == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp1 = m_instance;
    cppresult = Module1.bye((global::vtkObjectBase*)temp1.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // Both converted pointers are nonzero by the time Module1.byi is called.
    Module1.byi(cppresult, temp0);
  }

  public unsafe void SetPermutationComponent(int comp, int val) {
    global::vtkSpherePuzzleArrows* cppresult;
    IntPtr vtkPointer;

    vtkPointer = m_instance;
    cppresult = Module1.bye((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // comp and val pass through unchanged. For example, SetPermutationComponent(3, 7) sends 3 and
    // 7 to Module1.byj, with no range check in managed code.
    Module1.byj(cppresult, comp, val);
  }

  public unsafe vtkSpherePuzzleArrows() : base(false) {
    global::vtkSpherePuzzleArrows* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.byh();

      vtkPointer = new IntPtr(cppresult);
      SetNativePointer(vtkPointer);
      constructed = true;
    }
    finally {
      // Reached only when Module1.byh or SetNativePointer threw, so the incomplete object is
      // disposed before the exception leaves the constructor.
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkSpherePuzzleArrows([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkSpherePuzzleArrows(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
