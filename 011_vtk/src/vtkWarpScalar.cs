/*
 * Wraps a native vtkWarpScalar as a vtkPointSetAlgorithm subclass. Each wrapped method obtains a
 * typed pointer from m_instance via Module1.ckn and throws ApplicationException if it is zero,
 * then makes one further Module1 call. Native results are either copied into managed strings or
 * wrapped through the (IntPtr, bool) constructor.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkWarpScalar : vtk.vtkPointSetAlgorithm
{
  public unsafe string GetClassName() {
    global::vtkWarpScalar* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckn((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  /// <summary>
  /// Module1.cko supplies the pointer; the wrapper around it is created with bConst false.
  /// </summary>
  public unsafe vtkWarpScalar NewInstance() {
    global::vtkWarpScalar* ptr0;
    IntPtr intptr0;
    global::vtkWarpScalar* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckn((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.cko(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpScalar(intptr0, false);
}
  /// <summary>
  /// Static, so it works from any vtkObject's native pointer rather than from m_instance.
  /// </summary>
  public static unsafe vtk.vtkWarpScalar SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkWarpScalar* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckn((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpScalar(intptr0, false);
}
  /// <summary>
  /// SetNativePointer stores what Module1.ckp returned. If either step throws, the finally block
  /// disposes this instance, because flag0 is still false.
  /// </summary>
  public unsafe vtkWarpScalar() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.ckp());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  public vtkWarpScalar([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  public vtkWarpScalar(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
