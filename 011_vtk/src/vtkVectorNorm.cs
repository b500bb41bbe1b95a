/*
 * Wraps a native vtkVectorNorm for managed callers. Each instance method other than Dispose passes
 * the inherited m_instance pointer to Module1.cjs, throws ApplicationException when that yields
 * zero, and only then calls one Module1 entry point with the result. Strings are copied out of
 * native char pointers, and native objects are handed to the (IntPtr, bool) constructor.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkVectorNorm : vtk.vtkDataSetAlgorithm
{
  /// <summary>
  /// Copies the null-terminated ANSI string at the pointer from Module1.qj into a new managed
  /// string, so a zero pointer would give null rather than an exception.
  /// </summary>
  public unsafe string GetClassName() {
    global::vtkVectorNorm* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.cjs((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  /// <summary>
  /// The result is a separate managed object built around the pointer Module1.cjt returns, created
  /// with bConst false.
  /// </summary>
  public unsafe vtkVectorNorm NewInstance() {
    global::vtkVectorNorm* ptr0;
    IntPtr intptr0;
    global::vtkVectorNorm* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.cjs((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.cjt(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkVectorNorm(intptr0, false);
}
  /// <summary>
  /// o must not be null, because its GetNativePointer is called with no check.
  /// </summary>
  public static unsafe vtk.vtkVectorNorm SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkVectorNorm* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.cjs((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkVectorNorm(intptr0, false);
}
  /// <summary>
  /// Takes no value; the three SetAttributeModeTo methods differ only in calling cju, cjv or cjw.
  /// </summary>
  public unsafe void SetAttributeModeToDefault() {
    global::vtkVectorNorm* ptr0;
    IntPtr intptr0 = m_instance;
    ptr0 = global::Module1.cjs((global::vtkObjectBase*) intptr0.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.cju(ptr0);
}
  public unsafe void SetAttributeModeToUsePointData() {
    global::vtkVectorNorm* ptr0;
    IntPtr intptr0 = m_instance;
    ptr0 = global::Module1.cjs((global::vtkObjectBase*) intptr0.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.cjv(ptr0);
}
  public unsafe void SetAttributeModeToUseCellData() {
    global::vtkVectorNorm* ptr0;
    IntPtr intptr0 = m_instance;
    ptr0 = global::Module1.cjs((global::vtkObjectBase*) intptr0.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.cjw(ptr0);
}
  public unsafe string GetAttributeModeAsString() {
    global::vtkVectorNorm* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.cjs((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.cjy(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  /// <summary>
  /// flag0 becomes true only after Module1.cjx and SetNativePointer both succeed, so if either
  /// throws, the finally block runs Dispose(true) and the exception still propagates.
  /// </summary>
  public unsafe vtkVectorNorm() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.cjx());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  public vtkVectorNorm([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  public vtkVectorNorm(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  /// <summary>
  /// Forwards the disposing flag unchanged; both branches amount to base.Dispose(disposing).
  /// </summary>
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
