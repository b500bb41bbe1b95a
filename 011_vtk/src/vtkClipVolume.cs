/*
 * Wraps a native object that yields a clipped unstructured grid and uses a point locator. Methods
 * working from m_instance pass it to Module1.wx and throw an ApplicationException when that
 * returns zero. Only after that check does each method call its own Module1 function. SetLocator
 * checks its locator argument through Module1.ua before this object, so both pointers must be
 * non-zero before Module1.xb runs. Results come back wrapped in new managed objects built through
 * the (IntPtr, bool) constructor with false.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkClipVolume : vtkUnstructuredGridAlgorithm
  {
    public unsafe string GetClassName()
    {
      global :: vtkClipVolume *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      // Casting to long and comparing with zero is a null test. A zero pointer yields !(0 != 0),
      // which is true, so the method throws.
      native = global :: Module1.wx ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.qj ((global :: vtkObjectBase *)native);
      resultPtr = new IntPtr ((void *)result);
      // PtrToStringAnsi copies up to the first zero byte; a zero pointer from Module1.qj would
      // give null.
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    public unsafe vtkClipVolume NewInstance()
    {
      global :: vtkClipVolume *native;
      IntPtr resultPtr;
      global :: vtkClipVolume *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wx ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.wy (native);
      resultPtr = new IntPtr ((void *)result);
      // Every call wraps the Module1.wy result in a distinct managed object.
      return (new vtkClipVolume (resultPtr, false));
    }
    /// <summary>
    /// A null o fails at GetNativePointer. Only the Module1.py result is checked before the
    /// Module1.wx result is wrapped.
    /// </summary>
    public new static unsafe vtkClipVolume SafeDownCast(vtkObject o)
    {
      global :: vtkObject *nativeObject;
      IntPtr resultPtr;
      global :: vtkClipVolume *result;
      IntPtr objectPtr;

      objectPtr = o.GetNativePointer ();
      nativeObject = global :: Module1.py ((global :: vtkObjectBase *)objectPtr.ToPointer ());
      if (!(0 != (long)nativeObject))
      {
        throw (new ApplicationException
               ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.wx ((global :: vtkObjectBase *)nativeObject);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkClipVolume (resultPtr, false));
    }
    public unsafe vtkUnstructuredGrid GetClippedOutput()
    {
      global :: vtkClipVolume *native;
      IntPtr resultPtr;
      global :: vtkUnstructuredGrid *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wx ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // The Module1.xa pointer is wrapped unchecked, and each call creates a new
      // vtkUnstructuredGrid wrapper.
      result = global :: Module1.xa (native);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkUnstructuredGrid (resultPtr, false));
    }
    public unsafe void SetLocator(vtkPointLocator locator)
    {
      global :: vtkClipVolume *native;
      global :: vtkPointLocator *nativeLocator;
      IntPtr instance;
      IntPtr locatorPtr;

      // A null locator fails here, ahead of any use of this object's pointer.
      locatorPtr = locator.GetNativePointer ();
      nativeLocator = global :: Module1.ua ((global :: vtkObjectBase *)locatorPtr.ToPointer ());
      if (!(0 != (long)nativeLocator))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      instance = (this).m_instance;
      native = global :: Module1.wx ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Reached only when the locator and this object have both passed their zero checks.
      global :: Module1.xb (native, nativeLocator);
    }
    public unsafe void CreateDefaultLocator()
    {
      global :: vtkClipVolume *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.wx ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      // Guarded only by the instance check; it takes no argument.
      global :: Module1.xc (native);
    }
    /// <summary>
    /// created is set only after Module1.wz and SetNativePointer both succeed. Otherwise the
    /// finally block calls base.Dispose(true) and the exception propagates.
    /// </summary>
    public unsafe vtkClipVolume() : base(false) {  bool created = false;  try {  IntPtr instance = new IntPtr((void*)Module1.wz()); base.SetNativePointer(instance); created = true; } finally { if (!created) { base.Dispose(true); }} }
    public vtkClipVolume([MarshalAs(UnmanagedType.U1)] bool donothing) : base (donothing) {}
    public vtkClipVolume(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst) {}
    /// <summary>
    /// Forwards disposal unchanged to the base class.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      base.Dispose (disposing);
    }
  }
}
