/*
 * Wraps a native object that produces an unstructured grid and can take a point locator. Methods
 * reach it by running m_instance through Module1.wd, throwing an ApplicationException on zero, and
 * then calling the matching Module1 function. GetClippedOutput hands back its native result inside
 * a new vtkUnstructuredGrid wrapper. SetLocator checks the locator's pointer through Module1.ua
 * before checking this object, so both must pass before Module1.wi runs. CreateDefaultLocator
 * needs only the instance check.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkClipDataSet : vtkUnstructuredGridAlgorithm
  {
    public unsafe string GetClassName()
    {
      global :: vtkClipDataSet *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      // Casting the pointer to long and comparing with 0 tests for null. A zero value gives !(0 !=
      // 0), which is true, and leads to the throw.
      native = global :: Module1.wd ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.qj ((global :: vtkObjectBase *)native);
      resultPtr = new IntPtr ((void *)result);
      // The returned characters are copied into a managed string; a zero pointer would yield null.
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    public unsafe vtkClipDataSet NewInstance()
    {
      global :: vtkClipDataSet *native;
      IntPtr resultPtr;
      global :: vtkClipDataSet *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wd ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.we (native);
      resultPtr = new IntPtr ((void *)result);
      // Every call creates a separate managed wrapper around the Module1.we result.
      return (new vtkClipDataSet (resultPtr, false));
    }
    /// <summary>
    /// Calling with a null o fails at GetNativePointer. Only the Module1.py result is tested before
    /// the Module1.wd result is wrapped.
    /// </summary>
    public new static unsafe vtkClipDataSet SafeDownCast(vtkObject o)
    {
      global :: vtkObject *nativeObject;
      IntPtr resultPtr;
      global :: vtkClipDataSet *result;
      IntPtr objectPtr;

      objectPtr = o.GetNativePointer ();
      nativeObject = global :: Module1.py ((global :: vtkObjectBase *)objectPtr.ToPointer ());
      if (!(0 != (long)nativeObject))
      {
        throw (new ApplicationException
               ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.wd ((global :: vtkObjectBase *)nativeObject);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkClipDataSet (resultPtr, false));
    }
    public unsafe vtkUnstructuredGrid GetClippedOutput()
    {
      global :: vtkClipDataSet *native;
      IntPtr resultPtr;
      global :: vtkUnstructuredGrid *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wd ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // The returned pointer is wrapped without a zero check, so each call gives a new
      // vtkUnstructuredGrid object over it.
      result = global :: Module1.wh (native);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkUnstructuredGrid (resultPtr, false));
    }
    public unsafe void SetLocator(vtkPointLocator locator)
    {
      global :: vtkClipDataSet *native;
      global :: vtkPointLocator *nativeLocator;
      IntPtr instance;
      IntPtr locatorPtr;

      // A null locator fails here, before this object's pointer is touched.
      locatorPtr = locator.GetNativePointer ();
      nativeLocator = global :: Module1.ua ((global :: vtkObjectBase *)locatorPtr.ToPointer ());
      if (!(0 != (long)nativeLocator))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      instance = (this).m_instance;
      native = global :: Module1.wd ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Runs only after both the locator and this object have passed their zero checks, in that
      // order.
      global :: Module1.wi (native, nativeLocator);
    }
    public unsafe void CreateDefaultLocator()
    {
      global :: vtkClipDataSet *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wd ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      global :: Module1.wj (native);
    }
    /// <summary>
    /// Module1.wg supplies the pointer. A throw before created becomes true sends the finally block
    /// into base.Dispose(true), and the exception is not swallowed.
    /// </summary>
    public unsafe vtkClipDataSet() : base(false) {  bool created = false;  try {  IntPtr instance = new IntPtr((void*)Module1.wg()); base.SetNativePointer(instance); created = true; } finally { if (!created) { base.Dispose(true); }} }
    public vtkClipDataSet([MarshalAs(UnmanagedType.U1)] bool donothing) : base (donothing) {}
    /// <summary>
    /// Used by NewInstance and SafeDownCast to wrap an existing pointer, with bConst passed to the
    /// base unchanged.
    /// </summary>
    public vtkClipDataSet(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst) {}
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      base.Dispose (disposing);
    }
  }
}
