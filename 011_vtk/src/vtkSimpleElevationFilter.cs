/*
 * Gives managed code access to a native object as a vtkDataSetAlgorithm subclass. Each member
 * converts m_instance through Module1.bxk, and a zero result aborts with ApplicationException
 * before any further native call. Returned native pointers, from NewInstance and SafeDownCast, are
 * wrapped in new managed objects with bConst false. Construction without arguments obtains the
 * native object from Module1.bxm and attaches it with SetNativePointer.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkSimpleElevationFilter : vtkDataSetAlgorithm {
  public new unsafe string GetClassName() {
    global::vtkSimpleElevationFilter* cppresult;
    IntPtr stringPointer;
    sbyte* stringChar;

    cppresult = Module1.bxk((global::vtkObjectBase*)m_instance.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    stringChar = Module1.qj((global::vtkObjectBase*)cppresult);

    stringPointer = new IntPtr(stringChar);
    // PtrToStringAnsi copies the null-terminated ANSI text into a new managed string, so the
    // result does not hold on to native memory. A zero pointer yields null.
    return Marshal.PtrToStringAnsi(stringPointer);
  }

  public new unsafe vtkSimpleElevationFilter NewInstance() {
    global::vtkSimpleElevationFilter* cppresult;
    IntPtr vtkPointer;
    global::vtkSimpleElevationFilter* temp0;

    vtkPointer = m_instance;
    cppresult = Module1.bxk((global::vtkObjectBase*)vtkPointer.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxl(cppresult);

    vtkPointer = new IntPtr(temp0);
    return new vtkSimpleElevationFilter(vtkPointer, false);
  }

  public new static unsafe vtkSimpleElevationFilter SafeDownCast(vtkObject o) {
    global::vtkObject* cppresult;
    IntPtr inPtr;
    global::vtkSimpleElevationFilter* temp0;

    inPtr = ((vtkObjectBase)o).GetNativePointer();
    // o is first converted with Module1.py and tested for zero. That result is then passed to
    // Module1.bxk, the same routine the instance methods apply to m_instance.
    cppresult = Module1.py((global::vtkObjectBase*)inPtr.ToPointer());
    if ((IntPtr)cppresult == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    temp0 = Module1.bxk((global::vtkObjectBase*)cppresult);

    inPtr = new IntPtr(temp0);
    return new vtkSimpleElevationFilter(inPtr, false);
  }

  public unsafe vtkSimpleElevationFilter() : base(false) {
    global::vtkSimpleElevationFilter* cppresult;
    IntPtr vtkPointer;
    bool constructed;

    constructed = false;
    try {
      cppresult = Module1.bxm();

      vtkPointer = new IntPtr(cppresult);
      SetNativePointer(vtkPointer);
      constructed = true;
    }
    finally {
      // Reached only if Module1.bxm or SetNativePointer threw, so the partly built object is
      // disposed before the exception leaves.
      if (!constructed) {
        Dispose(true);
      }
    }
  }

  public vtkSimpleElevationFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }

  public vtkSimpleElevationFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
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
