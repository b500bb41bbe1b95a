/*
 * Wraps a native vtkWindowedSincPolyDataFilter as a subclass of vtkPolyDataAlgorithm. Every
 * wrapped method resolves m_instance with Module1.ckw and throws ApplicationException when that
 * yields zero, so no Module1 call runs on a zero pointer. New native objects come from ckx or cky,
 * and down-casts go through py then ckw.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkWindowedSincPolyDataFilter : vtk.vtkPolyDataAlgorithm
{
  /// <summary>
  /// The ANSI text is copied into a managed string, so the returned string does not depend on the
  /// native buffer afterwards.
  /// </summary>
  public unsafe string GetClassName() {
    global::vtkWindowedSincPolyDataFilter* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckw((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  /// <summary>
  /// Module1.ckx provides the pointer, and the returned wrapper is built around it with bConst
  /// false.
  /// </summary>
  public unsafe vtkWindowedSincPolyDataFilter NewInstance() {
    global::vtkWindowedSincPolyDataFilter* ptr0;
    IntPtr intptr0;
    global::vtkWindowedSincPolyDataFilter* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckw((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckx(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWindowedSincPolyDataFilter(intptr0, false);
}
  /// <summary>
  /// Static and keyed only on o; a null o throws at GetNativePointer.
  /// </summary>
  public static unsafe vtk.vtkWindowedSincPolyDataFilter SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkWindowedSincPolyDataFilter* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckw((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWindowedSincPolyDataFilter(intptr0, false);
}
  /// <summary>
  /// flag0 is set only after Module1.cky and SetNativePointer both succeed; otherwise the finally
  /// block calls Dispose(true) before the exception escapes.
  /// </summary>
  public unsafe vtkWindowedSincPolyDataFilter() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.cky());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  public vtkWindowedSincPolyDataFilter([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  /// <summary>
  /// Wraps an existing native pointer, passing bConst to the base unchanged.
  /// </summary>
  public vtkWindowedSincPolyDataFilter(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
