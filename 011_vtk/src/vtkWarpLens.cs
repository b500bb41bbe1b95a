/*
 * Wraps a native vtkWarpLens derived from vtkPointSetAlgorithm and exposes its Kappa and Center
 * values as get/set pairs. Every member except the constructors and Dispose turns m_instance into
 * a typed pointer with Module1.ckf, throws ApplicationException if that is zero, and forwards to a
 * single Module1 entry point. Values pass straight through with no managed-side validation, and
 * GetCenter copies its result into a fresh array.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkWarpLens : vtk.vtkPointSetAlgorithm
{
  public unsafe string GetClassName() {
    global::vtkWarpLens* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckf((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  public unsafe vtkWarpLens NewInstance() {
    global::vtkWarpLens* ptr0;
    IntPtr intptr0;
    global::vtkWarpLens* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckf((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckg(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpLens(intptr0, false);
}
  public static unsafe vtk.vtkWarpLens SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkWarpLens* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckf((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkWarpLens(intptr0, false);
}
  /// <summary>
  /// Passes kappa straight to Module1.ckj; nothing on the managed side checks its range, so any
  /// double, NaN included, reaches native code.
  /// </summary>
  public unsafe void SetKappa(double kappa) {
    global::vtkWarpLens* ptr0;
    IntPtr intptr0 = m_instance;
    ptr0 = global::Module1.ckf((global::vtkObjectBase*) intptr0.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.ckj(ptr0, kappa);
}
  /// <summary>
  /// Returns the double from Module1.ckk directly, with no conversion.
  /// </summary>
  public unsafe double GetKappa() {
    global::vtkWarpLens* ptr0;
    IntPtr intptr0 = m_instance;
    ptr0 = global::Module1.ckf((global::vtkObjectBase*) intptr0.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    return global::Module1.ckk(ptr0);
}
  /// <summary>
  /// The two coordinates go to Module1.ckl as separate arguments rather than as an array.
  /// </summary>
  public unsafe void SetCenter(double centerX, double centerY) {
    global::vtkWarpLens* ptr0;
    IntPtr intptr0 = m_instance;
    ptr0 = global::Module1.ckf((global::vtkObjectBase*) intptr0.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    global::Module1.ckl(ptr0, centerX, centerY);
}
  /// <summary>
  /// Copies exactly two doubles from the pointer Module1.ckm returns into a new array, so later
  /// native changes don't reach the caller's copy. For example, if the native side holds 1.5 and
  /// -2.0, the loop reads index 0 and then 1 and returns {1.5, -2.0}.
  /// </summary>
  public unsafe double[] GetCenter() {
    uint num0;
    double[] array0;
    global::vtkWarpLens* ptr0;
    double* ptr1;
    IntPtr intptr0 = m_instance;
    ptr0 = global::Module1.ckf((global::vtkObjectBase*) intptr0.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckm(ptr0);
    array0 = new double[2];
    for (num0 = 0; num0 < 2; num0++)
      array0[num0] = ptr1[num0];
    return array0;
}
  /// <summary>
  /// Module1.cki supplies the native object. flag0 guards it so that any throw before it is set
  /// leads to Dispose(true).
  /// </summary>
  public unsafe vtkWarpLens() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.cki());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  public vtkWarpLens([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  public vtkWarpLens(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
