/*
 * Gives managed access to a native polygon-data object that produces a second, clipped output and
 * accepts a point locator. Every method working from m_instance first runs it through Module1.wq
 * and throws an ApplicationException if the result is zero. GetClippedOutput returns that output
 * as a new vtkPolyData wrapper, and GetClippedOutputPort returns it as a vtkAlgorithmOutput
 * wrapper. SetLocator validates the locator through Module1.ua before this object, so a bad
 * locator stops the call first. The constructor pairs Module1.wt with SetNativePointer and
 * disposes on failure.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkClipPolyData : vtkPolyDataAlgorithm
  {
    public unsafe string GetClassName()
    {
      global :: vtkClipPolyData *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      // This cast-and-compare is a null test: for a pointer of 0, !(0 != 0) is true and the method
      // throws.
      native = global :: Module1.wq ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.qj ((global :: vtkObjectBase *)native);
      resultPtr = new IntPtr ((void *)result);
      // The native text is copied into a fresh managed string; a zero pointer would produce null.
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    public unsafe vtkClipPolyData NewInstance()
    {
      global :: vtkClipPolyData *native;
      IntPtr resultPtr;
      global :: vtkClipPolyData *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wq ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.wr (native);
      resultPtr = new IntPtr ((void *)result);
      // Each call wraps the Module1.wr result in its own managed object, with bConst false.
      return (new vtkClipPolyData (resultPtr, false));
    }
    /// <summary>
    /// GetNativePointer on a null o fails before any native call. After the Module1.py check, the
    /// Module1.wq result is wrapped without a further test.
    /// </summary>
    public new static unsafe vtkClipPolyData SafeDownCast(vtkObject o)
    {
      global :: vtkObject *nativeObject;
      IntPtr resultPtr;
      global :: vtkClipPolyData *result;
      IntPtr objectPtr;

      objectPtr = o.GetNativePointer ();
      nativeObject = global :: Module1.py ((global :: vtkObjectBase *)objectPtr.ToPointer ());
      if (!(0 != (long)nativeObject))
      {
        throw (new ApplicationException
               ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.wq ((global :: vtkObjectBase *)nativeObject);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkClipPolyData (resultPtr, false));
    }
    public unsafe vtkPolyData GetClippedOutput()
    {
      global :: vtkClipPolyData *native;
      IntPtr resultPtr;
      global :: vtkPolyData *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wq ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Returns a new vtkPolyData around the Module1.wu pointer; that pointer is not tested for
      // zero.
      result = global :: Module1.wu (native);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkPolyData (resultPtr, false));
    }
    public unsafe vtkAlgorithmOutput GetClippedOutputPort()
    {
      global :: vtkClipPolyData *native;
      IntPtr resultPtr;
      global :: vtkAlgorithmOutput *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wq ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Same pattern as GetClippedOutput, but the Module1.ws pointer is wrapped as a
      // vtkAlgorithmOutput.
      result = global :: Module1.ws (native);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkAlgorithmOutput (resultPtr, false));
    }
    public unsafe void SetLocator(vtkPointLocator locator)
    {
      global :: vtkClipPolyData *native;
      global :: vtkPointLocator *nativeLocator;
      IntPtr instance;
      IntPtr locatorPtr;

      // A null locator throws here, before m_instance is read.
      locatorPtr = locator.GetNativePointer ();
      nativeLocator = global :: Module1.ua ((global :: vtkObjectBase *)locatorPtr.ToPointer ());
      if (!(0 != (long)nativeLocator))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      instance = (this).m_instance;
      native = global :: Module1.wq ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Called only after both zero checks pass, locator first and then this object.
      global :: Module1.wv (native, nativeLocator);
    }
    public unsafe void CreateDefaultLocator()
    {
      global :: vtkClipPolyData *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wq ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // The instance check is the only guard before Module1.ww.
      global :: Module1.ww (native);
    }
    /// <summary>
    /// If Module1.wt or SetNativePointer throws, created remains false, base.Dispose(true) runs,
    /// and the exception continues outward.
    /// </summary>
    public unsafe vtkClipPolyData() : base(false) {  bool created = false;  try {  IntPtr instance = new IntPtr((void*)Module1.wt()); base.SetNativePointer(instance); created = true; } finally { if (!created) { base.Dispose(true); }} }
    public vtkClipPolyData([MarshalAs(UnmanagedType.U1)] bool donothing) : base (donothing) {}
    public vtkClipPolyData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst) {}
    /// <summary>
    /// Only passes the flag to base.Dispose.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      base.Dispose (disposing);
    }
  }
}
