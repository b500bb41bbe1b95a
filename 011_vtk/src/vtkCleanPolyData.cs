/*
 * Wraps a native object whose members are reached through Module1 calls. Every method starting
 * from m_instance first passes it through Module1.vy and throws an ApplicationException on a zero
 * result. CreateDefaultLocator also takes a vtkPolyData: its pointer is checked through Module1.qp
 * before this object's pointer, so the first failure stops the call before Module1.wc runs.
 * ReleaseLocator needs only the instance check. The constructors and Dispose follow the shared
 * create-or-dispose pattern.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkCleanPolyData : vtkPolyDataAlgorithm
  {
    public unsafe string GetClassName()
    {
      global :: vtkCleanPolyData *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vy ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.qj ((global :: vtkObjectBase *)native);
      resultPtr = new IntPtr ((void *)result);
      // The ANSI bytes are copied into a new managed string; a zero pointer from Module1.qj would
      // give null.
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    public unsafe vtkCleanPolyData NewInstance()
    {
      global :: vtkCleanPolyData *native;
      IntPtr resultPtr;
      global :: vtkCleanPolyData *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vy ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vz (native);
      resultPtr = new IntPtr ((void *)result);
      // Wraps the result of Module1.vz in a fresh managed object with bConst set to false.
      return (new vtkCleanPolyData (resultPtr, false));
    }
    /// <summary>
    /// A null o throws at GetNativePointer. A zero result from Module1.py raises the
    /// ApplicationException, and otherwise the Module1.vy result is wrapped.
    /// </summary>
    public new static unsafe vtkCleanPolyData SafeDownCast(vtkObject o)
    {
      global :: vtkObject *nativeObject;
      IntPtr resultPtr;
      global :: vtkCleanPolyData *result;
      IntPtr objectPtr;

      objectPtr = o.GetNativePointer ();
      nativeObject = global :: Module1.py ((global :: vtkObjectBase *)objectPtr.ToPointer ());
      if (!(0 != (long)nativeObject))
      {
        throw (new ApplicationException
               ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vy ((global :: vtkObjectBase *)nativeObject);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkCleanPolyData (resultPtr, false));
    }
    public unsafe void CreateDefaultLocator(vtkPolyData input)
    {
      global :: vtkCleanPolyData *native;
      global :: vtkPolyData *nativeInput;
      IntPtr instance;
      IntPtr inputPtr;

      // A null input fails here, before this object's own pointer is read.
      inputPtr = input.GetNativePointer ();
      nativeInput = global :: Module1.qp ((global :: vtkObjectBase *)inputPtr.ToPointer ());
      // The input is validated first, so a bad input throws without Module1.wc or Module1.vy being
      // called for this object.
      if (!(0 != (long)nativeInput))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      instance = (this).m_instance;
      native = global :: Module1.vy ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Reached only when both pointers are non-zero.
      global :: Module1.wc (native, nativeInput);
    }
    public unsafe void ReleaseLocator()
    {
      global :: vtkCleanPolyData *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vy ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Takes no argument; the instance check above is the only precondition.
      global :: Module1.wa (native);
    }
    /// <summary>
    /// created turns true only after SetNativePointer returns. A throw from Module1.wb or
    /// SetNativePointer leaves it false, so base.Dispose(true) runs and the exception propagates.
    /// </summary>
    public unsafe vtkCleanPolyData() : base(false) {  bool created = false;  try {  IntPtr instance = new IntPtr((void*)Module1.wb()); base.SetNativePointer(instance); created = true; } finally { if (!created) { base.Dispose(true); }} }
    public vtkCleanPolyData([MarshalAs(UnmanagedType.U1)] bool donothing) : base (donothing) {}
    public vtkCleanPolyData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst) {}
    /// <summary>
    /// Only forwards to base.Dispose; this class holds no fields of its own to release.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      base.Dispose (disposing);
    }
  }
}
