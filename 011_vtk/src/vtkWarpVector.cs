/*
 * Wraps a native vtkWarpVector for managed code as a vtkPointSetAlgorithm subclass. Each wrapped
 * method turns m_instance into a typed pointer with Module1.ckt, throws ApplicationException on
 * zero, and then calls one Module1 entry point. Pointers to other native objects are wrapped by
 * the (IntPtr, bool) constructor.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkWarpVector : vtk.vtkPointSetAlgorithm
{
  public unsafe string GetClassName() {
    global::vtkWarpVector* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckt((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  /// <summary>
  /// The pointer Module1.cku returns is wrapped with bConst false, giving the caller a new managed
  /// object.
  /// </summary>
  public unsafe vtkWarpVector NewInstance() {
    global::vtkWarpVector* ptr0;
    IntPtr intptr0;
    global::vtkWarpVector* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckt((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.cku(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpVector(intptr0, false);
}
  /// <summary>
  /// Module1.py runs on o's native pointer and is checked for zero before Module1.ckt produces the
  /// pointer that is wrapped.
  /// </summary>
  public static unsafe vtk.vtkWarpVector SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkWarpVector* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckt((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpVector(intptr0, false);
}
  /// <summary>
  /// Module1.ckv creates the native object. Until SetNativePointer succeeds, flag0 stays false, so
  /// a throw disposes the instance in the finally block.
  /// </summary>
  public unsafe vtkWarpVector() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.ckv());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  /// <summary>
  /// Hands the flag to the base constructor without touching native code.
  /// </summary>
  public vtkWarpVector([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  public vtkWarpVector(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
