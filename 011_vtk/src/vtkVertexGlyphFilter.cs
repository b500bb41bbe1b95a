/*
 * Wraps a native vtkVertexGlyphFilter as a subclass of vtkPolyDataAlgorithm. Every wrapped call
 * first converts m_instance with Module1.cjz and throws ApplicationException on a zero result.
 * Beyond that, the class only offers its name, new instances, down-casting and construction, and
 * adds no settings of its own.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkVertexGlyphFilter : vtk.vtkPolyDataAlgorithm
{
  public unsafe string GetClassName() {
    global::vtkVertexGlyphFilter* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.cjz((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  /// <summary>
  /// Builds a new managed wrapper for the pointer Module1.cka returns, so the caller receives an
  /// object distinct from this one.
  /// </summary>
  public unsafe vtkVertexGlyphFilter NewInstance() {
    global::vtkVertexGlyphFilter* ptr0;
    IntPtr intptr0;
    global::vtkVertexGlyphFilter* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.cjz((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.cka(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkVertexGlyphFilter(intptr0, false);
}
  /// <summary>
  /// Two native conversions run in turn, Module1.py and then Module1.cjz. A zero from the first
  /// throws before the second is reached.
  /// </summary>
  public static unsafe vtk.vtkVertexGlyphFilter SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkVertexGlyphFilter* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.cjz((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkVertexGlyphFilter(intptr0, false);
}
  /// <summary>
  /// If Module1.ckb or SetNativePointer throws, flag0 stays false, and the finally block disposes
  /// the half-built wrapper before the exception leaves the constructor.
  /// </summary>
  public unsafe vtkVertexGlyphFilter() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.ckb());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  public vtkVertexGlyphFilter([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  public vtkVertexGlyphFilter(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
