/*
 * Exposes a native vtkWarpTo to managed callers through a vtkPointSetAlgorithm subclass. Before
 * any wrapped call, m_instance is resolved with Module1.ckq, and a zero result throws
 * ApplicationException. The class covers naming, new instances, down-casting, construction and
 * disposal only.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkWarpTo : vtk.vtkPointSetAlgorithm
{
  /// <summary>
  /// The pointer from Module1.qj is read as ANSI text up to its terminating zero.
  /// </summary>
  public unsafe string GetClassName() {
    global::vtkWarpTo* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckq((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  public unsafe vtkWarpTo NewInstance() {
    global::vtkWarpTo* ptr0;
    IntPtr intptr0;
    global::vtkWarpTo* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckq((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckr(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpTo(intptr0, false);
}
  /// <summary>
  /// A zero from Module1.py throws ApplicationException; otherwise the pointer from Module1.ckq
  /// becomes a new wrapper.
  /// </summary>
  public static unsafe vtk.vtkWarpTo SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkWarpTo* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckq((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpTo(intptr0, false);
}
  /// <summary>
  /// flag0 records whether Module1.cks and SetNativePointer completed; if not, the finally block
  /// calls Dispose(true).
  /// </summary>
  public unsafe vtkWarpTo() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.cks());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  public vtkWarpTo([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  public vtkWarpTo(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  /// <summary>
  /// Passes disposing straight to the base, so this override changes no cleanup behaviour.
  /// </summary>
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
