/*
 * Lets managed code read and set the deepest subdivision level a native hyperoctree limiter keeps.
 * Every method resolves the stored native pointer through the same Module1 cast and throws
 * ApplicationException on a null result before making its one native call. Objects come either
 * from the default constructor, which allocates a native limiter, or from the pointer constructor
 * that NewInstance and SafeDownCast use.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  /// <summary>
  /// vtkHyperOctreeLimiter - limits the subdivision depth of a hyperoctree
  /// </summary>
  /// <remarks>
  /// <para>This filter produces a hyperoctree whose subdivision does not go deeper
  /// than the maximum level.
  /// </para>
  /// </remarks>
  public class vtkHyperOctreeLimiter : vtkDataSetAlgorithm
  {
    /// <summary>
    /// Marshal.PtrToStringAnsi copies the native name and returns null if the pointer is zero.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        sbyte* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.atc((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.qj((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        return Marshal.PtrToStringAnsi(__result1);
      }
    }

    /// <summary>
    /// A new wrapper with bConst false is built around the returned pointer on every call, so
    /// repeated calls yield distinct managed objects.
    /// </summary>
    public new vtkHyperOctreeLimiter NewInstance()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        void* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.atc((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.atd((vtkHyperOctreeLimiterFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeLimiter(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. A null first cast throws
    /// ApplicationException, and the pointer from the second cast is wrapped with bConst false.
    /// </summary>
    public new static vtkHyperOctreeLimiter SafeDownCast(vtkObject o)
    {
      unsafe
      {
        vtkObjectFake* __result0;
        IntPtr __result1;
        void* __result2;
        IntPtr __arg0 = o.GetNativePointer();
        __result0 = Module1.py((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.atc((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeLimiter(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// Get the highest subdivision level kept in the output.
    /// </summary>
    public int GetMaximumLevel()
    {
      unsafe
      {
        int __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.atc((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Reads the level from native code on each call; nothing is cached in this object, so it
        // always shows the latest SetMaximumLevel.
        __result1 = Module1.atf((vtkHyperOctreeLimiterFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set the highest subdivision level kept in the output.
    /// </summary>
    public void SetMaximumLevel(int levels)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.atc((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // levels is forwarded as given, so a zero or negative value is not rejected on the managed
        // side.
        Module1.atg((vtkHyperOctreeLimiterFake*)__result0,  levels);
      }
    }

    public vtkHyperOctreeLimiter() : base(false)
    {
      bool __native_alloc = false;
      try {
        unsafe {
          var __result3 = Module1.ate();
          IntPtr __ptr0 = new IntPtr(__result3);
          this.SetNativePointer(__ptr0);
          // The flag is set after SetNativePointer, so the finally block disposes only when
          // allocation or storing the pointer threw.
          __native_alloc = true;
        }
      } finally {
        if (!__native_alloc) {
          this.Dispose(true);
        }
      }
    }

    /// <summary>
    /// donothing goes to the base constructor, and no native limiter is allocated.
    /// </summary>
    public vtkHyperOctreeLimiter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkHyperOctreeLimiter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,  bConst)
    {
    }

    /// <summary>
    /// Adds no fields, so both branches forward the disposing flag unchanged to the base.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        try {
          {
          }
        } finally { base.Dispose(true); }
      }
      else
      {
        base.Dispose(false);
      }
    }

  }
}
