/*
 * Wraps a native object behind a managed class. Each method that uses the inherited m_instance
 * pointer first passes it through Module1.vk, throws an ApplicationException if that yields zero,
 * and only then calls a further Module1 function. The parameterless constructor stores the pointer
 * from Module1.vm with SetNativePointer. NewInstance and SafeDownCast wrap the pointers they get
 * back through the (IntPtr, bool) constructor.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkCellDataToPointData : vtkDataSetAlgorithm
  {
    public unsafe string GetClassName()
    {
      global :: vtkCellDataToPointData *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vk ((global :: vtkObjectBase *)instance.ToPointer ());
      // The test is the same as native == null. A zero pointer casts to 0L, 0 != 0 is false, and
      // its negation is true, so the method throws before any further native call.
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.qj ((global :: vtkObjectBase *)native);
      resultPtr = new IntPtr ((void *)result);
      // PtrToStringAnsi copies the bytes up to the first zero byte into a new managed string; a
      // zero pointer gives null.
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    public unsafe vtkCellDataToPointData NewInstance()
    {
      global :: vtkCellDataToPointData *native;
      IntPtr resultPtr;
      global :: vtkCellDataToPointData *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vk ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vl (native);
      resultPtr = new IntPtr ((void *)result);
      // Each call builds a new managed wrapper, passing false as bConst, and the result of
      // Module1.vl is not tested here.
      return (new vtkCellDataToPointData (resultPtr, false));
    }
    public new static unsafe vtkCellDataToPointData SafeDownCast(vtkObject o)
    {
      global :: vtkObject *nativeObject;
      IntPtr resultPtr;
      global :: vtkCellDataToPointData *result;
      IntPtr objectPtr;

      objectPtr = o.GetNativePointer ();
      nativeObject = global :: Module1.py ((global :: vtkObjectBase *)objectPtr.ToPointer ());
      if (!(0 != (long)nativeObject))
      {
        throw (new ApplicationException
               ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vk ((global :: vtkObjectBase *)nativeObject);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkCellDataToPointData (resultPtr, false));
    }
    /// <summary>
    /// If Module1.vm or SetNativePointer throws, created stays false, so the finally block calls
    /// base.Dispose(true) and the exception still reaches the caller.
    /// </summary>
    public unsafe vtkCellDataToPointData() : base(false) {  bool created = false;  try {  IntPtr instance = new IntPtr((void*)Module1.vm()); base.SetNativePointer(instance); created = true; } finally { if (!created) { base.Dispose(true); }} }
    public vtkCellDataToPointData([MarshalAs(UnmanagedType.U1)] bool donothing) : base (donothing) {}
    public vtkCellDataToPointData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst) {}
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      base.Dispose (disposing);
    }
  }
}
