/*
 * Gives managed code access to a native vtkVoxelContoursToSurfaceFilter through a
 * vtkPolyDataAlgorithm subclass. Each method resolves m_instance through Module1.ckc and refuses
 * to go on, with ApplicationException, when that gives zero. Newly obtained native pointers from
 * ckd or a down-cast are wrapped by the (IntPtr, bool) constructor.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
public class vtkVoxelContoursToSurfaceFilter : vtk.vtkPolyDataAlgorithm
{
  /// <summary>
  /// Module1.ckc must return a nonzero pointer here, or ApplicationException is thrown before any
  /// string is read.
  /// </summary>
  public unsafe string GetClassName() {
    global::vtkVoxelContoursToSurfaceFilter* ptr0;
    IntPtr intptr0;
    sbyte* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckc((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.qj((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return Marshal.PtrToStringAnsi(intptr0);
}
  public unsafe vtkVoxelContoursToSurfaceFilter NewInstance() {
    global::vtkVoxelContoursToSurfaceFilter* ptr0;
    IntPtr intptr0;
    global::vtkVoxelContoursToSurfaceFilter* ptr1;
    IntPtr intptr1 = m_instance;
    ptr0 = global::Module1.ckc((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckd(ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkVoxelContoursToSurfaceFilter(intptr0, false);
}
  /// <summary>
  /// A null o fails with NullReferenceException at GetNativePointer, before any native call.
  /// </summary>
  public static unsafe vtk.vtkVoxelContoursToSurfaceFilter SafeDownCast(vtk.vtkObject o) {
    global::vtkObject* ptr0;
    IntPtr intptr0;
    global::vtkVoxelContoursToSurfaceFilter* ptr1;
    IntPtr intptr1 = o.GetNativePointer();
    ptr0 = global::Module1.py((global::vtkObjectBase*) intptr1.ToPointer());
    if ((nint) ptr0 == (nint) 0)
      throw new ApplicationException("Could not downcast pointer to native class.");
    ptr1 = global::Module1.ckc((global::vtkObjectBase*) ptr0);
    intptr0 = new IntPtr((void*) ptr1);
    return new vtk.vtkVoxelContoursToSurfaceFilter(intptr0, false);
}
  /// <summary>
  /// The base is constructed with false first; the native object from Module1.cke is attached
  /// afterwards, and a failure on the way triggers Dispose(true) in the finally block.
  /// </summary>
  public unsafe vtkVoxelContoursToSurfaceFilter() : base(false) {
    bool flag0 = false;
    try {
      IntPtr intptr0 = new IntPtr((void*) global::Module1.cke());
      SetNativePointer(intptr0);
      flag0 = true;
    } finally {
      if (!flag0)
        Dispose(true);
    }
}
  public vtkVoxelContoursToSurfaceFilter([MarshalAs (UnmanagedType.U1)] bool donothing)
  : base(donothing)
{
}
  /// <summary>
  /// Used by NewInstance and SafeDownCast to wrap pointers they obtained; bConst is passed to the
  /// base as is.
  /// </summary>
  public vtkVoxelContoursToSurfaceFilter(IntPtr native, [MarshalAs (UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
  protected override void Dispose([MarshalAs (UnmanagedType.U1)] bool disposing) {
    if (disposing)
      base.Dispose(true);
    else
      base.Dispose(false);
}
}
}
