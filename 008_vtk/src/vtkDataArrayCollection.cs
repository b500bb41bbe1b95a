/*
 * Wraps a native collection object in a managed class that holds its address in the inherited
 * m_instance field and passes every call through Module1 functions. Every instance method first
 * converts m_instance with Module1.afa and throws ApplicationException when that gives zero, then
 * hands the converted pointer to a second Module1 function. Results come back as a managed string
 * or as new wrapper objects built around the returned address. The parameterless constructor
 * obtains its native object from Module1.aff. Dispose forwards to the base class in both of its
 * branches.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;

namespace vtk
{
  public class vtkDataArrayCollection : vtkCollection
  {
    /// <summary>
    /// Marshal.PtrToStringAnsi copies the returned null-terminated ANSI text into a new managed
    /// string, so the caller gets its own string rather than a view of native memory. A zero
    /// pointer from Module1.wg would come back as null.
    /// </summary>
    public unsafe string GetClassName()
    {
      global::vtkDataArrayCollection* native;
      IntPtr q0;
      sbyte* ret;
      IntPtr __ret;
      IntPtr _selfPtr = m_instance;
      native = Module1.afa((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.wg((global::vtkObjectBase*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      return Marshal.PtrToStringAnsi(__ret);
    }

    /// <summary>
    /// The address from Module1.afb is wrapped with false as the second argument, the same form
    /// used by every wrapper built in this file. Each call creates a separate managed object.
    /// </summary>
    public unsafe vtkDataArrayCollection NewInstance()
    {
      global::vtkDataArrayCollection* native;
      IntPtr q0;
      global::vtkDataArrayCollection* ret;
      IntPtr __ret;
      vtkDataArrayCollection __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.afa((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.afb((global::vtkDataArrayCollection*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkDataArrayCollection(__ret, false);
      return __result0;
    }

    /// <summary>
    /// Static, so it works from the argument's pointer rather than m_instance. o must not be null,
    /// because GetNativePointer is called on it directly.
    /// </summary>
    public static unsafe vtkDataArrayCollection SafeDownCast(vtkObject o)
    {
      global::vtkObject* __arg0;
      global::vtkObject* __ptr0 = (global::vtkObject*)IntPtr.Zero;
      global::vtkDataArrayCollection* ret;
      IntPtr __ret;
      vtkDataArrayCollection __result0;
      // Only this first conversion is checked against zero; a zero here throws before Module1.afa
      // is reached.
      __ptr0 = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      if ((IntPtr)__ptr0 == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = (global::vtkObject*)__ptr0;
      // Whatever Module1.afa returns, including zero, is wrapped as it is, with no zero check at
      // this point.
      ret = Module1.afa((global::vtkObjectBase*)__arg0);
      __ret = new IntPtr(ret);
      __result0 = new vtkDataArrayCollection(__ret, false);
      return __result0;
    }

    /// <summary>
    /// The argument is converted and checked before the collection's own pointer, so a bad ds
    /// throws before m_instance is touched. ds must not be null.
    /// </summary>
    public unsafe void AddItem(vtkDataArray ds)
    {
      global::vtkDataArrayCollection* native;
      global::vtkDataArray* __arg0;
      IntPtr __ptr0 = IntPtr.Zero;
      global::vtkDataArray* native_ds;
      __ptr0 = ds.GetNativePointer();
      native_ds = Module1.wv((global::vtkObjectBase*)__ptr0.ToPointer());
      if ((IntPtr)native_ds == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = (global::vtkDataArray*)native_ds;
      IntPtr _selfPtr = m_instance;
      native = Module1.afa((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.afc((global::vtkDataArrayCollection*)native, __arg0);
    }

    public unsafe vtkDataArray GetNextItem()
    {
      global::vtkDataArrayCollection* native;
      IntPtr q0;
      global::vtkDataArray* ret;
      IntPtr __ret;
      vtkDataArray __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.afa((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Each call wraps the returned address in a fresh vtkDataArray, so two calls that return the
      // same native item still give two distinct managed objects. The result is not checked
      // against zero.
      ret = Module1.afd((global::vtkDataArrayCollection*)native);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkDataArray(__ret, false);
      return __result0;
    }

    /// <summary>
    /// i is passed to Module1.afe unchanged, with no range check on the managed side.
    /// </summary>
    public unsafe vtkDataArray GetItem(int i)
    {
      global::vtkDataArrayCollection* native;
      int __arg0;
      IntPtr q0;
      global::vtkDataArray* ret;
      IntPtr __ret;
      vtkDataArray __result0;
      IntPtr _selfPtr = m_instance;
      native = Module1.afa((global::vtkObjectBase*)_selfPtr.ToPointer());
      if ((IntPtr)native == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      __arg0 = i;
      ret = Module1.afe((global::vtkDataArrayCollection*)native, __arg0);
      q0 = new IntPtr(ret);
      __ret = q0;
      __result0 = new vtkDataArray(__ret, false);
      return __result0;
    }

    /// <summary>
    /// __dispose becomes true only after SetNativePointer has run. If Module1.aff or
    /// SetNativePointer throws, the finally block sees false and calls base.Dispose(true), and the
    /// exception still propagates to the caller.
    /// </summary>
    public unsafe vtkDataArrayCollection() : base(false)
    {
      bool __dispose = false;
      try
      {
        global::vtkDataArrayCollection* ret;
        IntPtr q0;
        IntPtr __ret;
        ret = Module1.aff();
        q0 = new IntPtr(ret);
        __ret = q0;
        SetNativePointer(__ret);
        __dispose = true;
      }
      finally
      {
        if (!__dispose) base.Dispose(true);
      }
    }

    public vtkDataArrayCollection(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native address without creating one; the factory and cast methods above
    /// all use this constructor with bConst set to false.
    /// </summary>
    public vtkDataArrayCollection(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void __dummyvtkDataArrayCollection()
    {
    }

    /// <summary>
    /// The empty try leaves only the finally block, so with disposing true this always ends in
    /// base.Dispose(true); with false it calls base.Dispose(false).
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(false);
      }
    }

  }
}
