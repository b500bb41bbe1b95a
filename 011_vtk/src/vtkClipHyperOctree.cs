/*
 * Presents a native object to managed code with the same shape as the other clip wrappers: type
 * helpers, a clipped unstructured-grid output, and locator setup. Each method reading m_instance
 * first passes it to Module1.wk, and a zero result ends the call with an ApplicationException
 * before any other native function runs. SetLocator needs two checks, locator first through
 * Module1.ua and then this object, before Module1.wo is called. Outputs and new instances come
 * back as fresh managed wrappers built with bConst false.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkClipHyperOctree : vtkUnstructuredGridAlgorithm
  {
    public unsafe string GetClassName()
    {
      global :: vtkClipHyperOctree *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      // The !(0 != (long)native) form throws exactly when the pointer is zero. A pointer of 0
      // makes 0 != 0 false, and the negation triggers the exception.
      native = global :: Module1.wk ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.qj ((global :: vtkObjectBase *)native);
      resultPtr = new IntPtr ((void *)result);
      // A zero pointer from Module1.qj would make PtrToStringAnsi return null rather than throw.
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    public unsafe vtkClipHyperOctree NewInstance()
    {
      global :: vtkClipHyperOctree *native;
      IntPtr resultPtr;
      global :: vtkClipHyperOctree *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wk ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.wl (native);
      resultPtr = new IntPtr ((void *)result);
      // A new wrapper is built around the Module1.wl result each time, with no zero check on that
      // result.
      return (new vtkClipHyperOctree (resultPtr, false));
    }
    /// <summary>
    /// A null o throws at GetNativePointer. A zero from Module1.py throws the ApplicationException,
    /// and otherwise the Module1.wk result is wrapped.
    /// </summary>
    public new static unsafe vtkClipHyperOctree SafeDownCast(vtkObject o)
    {
      global :: vtkObject *nativeObject;
      IntPtr resultPtr;
      global :: vtkClipHyperOctree *result;
      IntPtr objectPtr;

      objectPtr = o.GetNativePointer ();
      nativeObject = global :: Module1.py ((global :: vtkObjectBase *)objectPtr.ToPointer ());
      if (!(0 != (long)nativeObject))
      {
        throw (new ApplicationException
               ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.wk ((global :: vtkObjectBase *)nativeObject);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkClipHyperOctree (resultPtr, false));
    }
    public unsafe vtkUnstructuredGrid GetClippedOutput()
    {
      global :: vtkClipHyperOctree *native;
      IntPtr resultPtr;
      global :: vtkUnstructuredGrid *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wk ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Module1.wn's pointer is wrapped as it comes, so repeated calls yield distinct
      // vtkUnstructuredGrid objects.
      result = global :: Module1.wn (native);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkUnstructuredGrid (resultPtr, false));
    }
    public unsafe void SetLocator(vtkPointLocator locator)
    {
      global :: vtkClipHyperOctree *native;
      global :: vtkPointLocator *nativeLocator;
      IntPtr instance;
      IntPtr locatorPtr;

      locatorPtr = locator.GetNativePointer ();
      // The locator is checked before m_instance is read, so a bad locator throws without
      // Module1.wk running for this object.
      nativeLocator = global :: Module1.ua ((global :: vtkObjectBase *)locatorPtr.ToPointer ());
      if (!(0 != (long)nativeLocator))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      instance = (this).m_instance;
      native = global :: Module1.wk ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Only reached when neither pointer is zero.
      global :: Module1.wo (native, nativeLocator);
    }
    public unsafe void CreateDefaultLocator()
    {
      global :: vtkClipHyperOctree *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wk ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // No argument; the instance check alone guards Module1.wp.
      global :: Module1.wp (native);
    }
    /// <summary>
    /// The finally block calls base.Dispose(true) only when Module1.wm or SetNativePointer threw,
    /// since created is set just after both succeed.
    /// </summary>
    public unsafe vtkClipHyperOctree() : base(false) {  bool created = false;  try {  IntPtr instance = new IntPtr((void*)Module1.wm()); base.SetNativePointer(instance); created = true; } finally { if (!created) { base.Dispose(true); }} }
    public vtkClipHyperOctree([MarshalAs(UnmanagedType.U1)] bool donothing) : base (donothing) {}
    public vtkClipHyperOctree(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst) {}
    /// <summary>
    /// Forwards disposal to the base and adds nothing.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      base.Dispose (disposing);
    }
  }
}
