/*
 * Wraps a native cache object behind a managed class. Each instance method downcasts the stored
 * native pointer through Module1, throws ApplicationException if that cast yields null, and then
 * forwards its arguments to the matching native function. The constructors either create a new
 * native object and take it on, wrap a pointer the caller already has, or hand a flag to the base
 * class without creating anything.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
  public class vtkExodusIICache : vtkObject
  {
    public new unsafe string GetClassName() {
      vtkExodusIICache* ptr_0;
      IntPtr ptr_1;
      sbyte* ptr_2;
      IntPtr __instance = m_instance;
      // Every instance method repeats this check, so a wrapped pointer of the wrong native type
      // fails here before any native call is made.
      ptr_0 = Module1.vtkExodusIICache_SafeDownCast((vtkObjectBase *)__instance.ToPointer());

      if (0 == (nint)ptr_0) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      ptr_2 = Module1.vtkExodusIICache_GetClassName((vtkObjectBase *)ptr_0);
      ptr_1 = new IntPtr((void*)ptr_2);

      // Copies the native ANSI characters into a new managed string. The native buffer itself is
      // not released in this method.
      return Marshal.PtrToStringAnsi(ptr_1);
    }


    public new unsafe vtkExodusIICache NewInstance() {
      vtkExodusIICache* ptr_0;
      IntPtr ptr_1;
      vtkExodusIICache* ptr_2;
      IntPtr __instance = m_instance;
      ptr_0 = Module1.vtkExodusIICache_SafeDownCast((vtkObjectBase *)__instance.ToPointer());

      if (0 == (nint)ptr_0) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      ptr_2 = Module1.vtkExodusIICache_NewInstance(ptr_0);
      ptr_1 = new IntPtr((void*)ptr_2);

      // The returned pointer is wrapped through the (IntPtr, bool) constructor with bConst set to
      // false.
      return new vtkExodusIICache(ptr_1, false);
    }


    public static unsafe new vtkExodusIICache SafeDownCast(vtkObject o) {
      vtkObject* ptr_0;
      IntPtr ptr_1;
      vtkExodusIICache* ptr_2;
      IntPtr __o = o.GetNativePointer();
      // The argument's pointer is first cast to the native base type, and a null result there
      // throws.
      ptr_0 = Module1.vtkObject_SafeDownCast((vtkObjectBase *)__o.ToPointer());

      if (0 == (nint)ptr_0) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      ptr_2 = Module1.vtkExodusIICache_SafeDownCast((vtkObjectBase *)ptr_0);
      ptr_1 = new IntPtr((void*)ptr_2);

      return new vtkExodusIICache(ptr_1, false);
    }


    public unsafe void Clear() {
      vtkExodusIICache* ptr_0;
      IntPtr __instance = m_instance;
      ptr_0 = Module1.vtkExodusIICache_SafeDownCast((vtkObjectBase *)__instance.ToPointer());

      if (0 == (nint)ptr_0) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      Module1.vtkExodusIICache_Clear(ptr_0);
    }


    public unsafe void SetCacheCapacity(double sizeInMiB) {
      vtkExodusIICache* ptr_0;
      IntPtr __instance = m_instance;
      ptr_0 = Module1.vtkExodusIICache_SafeDownCast((vtkObjectBase *)__instance.ToPointer());

      if (0 == (nint)ptr_0) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // The value is passed through unchanged. Nothing here checks its range, so zero or negative
      // sizes reach native code as they are.
      Module1.vtkExodusIICache_SetCacheCapacity(ptr_0, sizeInMiB);
    }


    public unsafe double GetSpaceLeft() {
      vtkExodusIICache* ptr_0;
      IntPtr __instance = m_instance;
      ptr_0 = Module1.vtkExodusIICache_SafeDownCast((vtkObjectBase *)__instance.ToPointer());

      if (0 == (nint)ptr_0) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return (double)Module1.vtkExodusIICache_GetSpaceLeft(ptr_0);
    }


    public unsafe int ReduceToSize(double newSize) {
      vtkExodusIICache* ptr_0;
      IntPtr __instance = m_instance;
      ptr_0 = Module1.vtkExodusIICache_SafeDownCast((vtkObjectBase *)__instance.ToPointer());

      if (0 == (nint)ptr_0) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // The native result is narrowed to int. Its meaning is defined by the native function.
      return (int)Module1.vtkExodusIICache_ReduceToSize(ptr_0, newSize);
    }


    /// <summary>
    /// ownsCppPointer turns true only after SetNativePointer returns. If New or SetNativePointer
    /// throws, the finally block disposes the base part of the half-built wrapper.
    /// </summary>
    public unsafe vtkExodusIICache() : base(false)  {
      bool ownsCppPointer = false;

      try {
        IntPtr ptr_0 = new IntPtr((void*)Module1.vtkExodusIICache_New());
        SetNativePointer(ptr_0);
        ownsCppPointer = true;
      }
      finally {
        if (!ownsCppPointer) {
          base.Dispose(true);
        }
      }
    }


    /// <summary>
    /// The flag goes straight to the base constructor, and no native object is created here.
    /// </summary>
    public vtkExodusIICache([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }


    public vtkExodusIICache(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst)
    {
    }


    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The try returns at once, but its finally still calls base.Dispose(true). The other path
      // calls base.Dispose(false), so each call reaches the base class exactly once.
      if (disposing) {
        try {
          return;
        }
        finally {
          base.Dispose(true);
        }
      }

      base.Dispose(false);
    }
  }
}
