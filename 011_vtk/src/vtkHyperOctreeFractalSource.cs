/*
 * Gives managed code control over a native hyperoctree source's subdivision levels and projection
 * axes. Each method turns the stored native pointer into a typed one through the same Module1 cast
 * and throws ApplicationException if that yields null. It then makes a single native call with its
 * arguments unchanged. The managed side keeps no copy of any setting, so every getter reads the
 * current native value, and all validation of levels and axes is left to the native side.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  /// <summary>
  /// vtkHyperOctreeFractalSource - generate fractals as a vtkHyperOctree
  /// </summary>
  /// <remarks>
  /// <para>vtkHyperOctreeFractalSource is a source object that creates a hyperoctree, with
  /// associated scalars produced by the Mandelbrot algorithm.
  /// The set can be projected along chosen axes.
  /// </para>
  /// </remarks>
  public class vtkHyperOctreeFractalSource : vtkHyperOctreeAlgorithm
  {
    /// <summary>
    /// Converts the native name pointer with Marshal.PtrToStringAnsi, which gives null for a zero
    /// pointer rather than throwing.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        sbyte* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asu((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.qj((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        return Marshal.PtrToStringAnsi(__result1);
      }
    }

    /// <summary>
    /// Each call wraps the returned pointer in a fresh managed object with bConst false.
    /// </summary>
    public new vtkHyperOctreeFractalSource NewInstance()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        void* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asu((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.asv((vtkHyperOctreeFractalSourceFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeFractalSource(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. Otherwise a null first cast
    /// throws ApplicationException, and the pointer from the second cast is wrapped with bConst
    /// false.
    /// </summary>
    public new static vtkHyperOctreeFractalSource SafeDownCast(vtkObject o)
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
        __result2 = Module1.asu((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeFractalSource(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// Get the maximum level of the hyperoctree.
    /// This is the deepest possible level. The hyperoctree could
    /// be less deep if execution is aborted.
    /// </summary>
    public int GetMaximumLevel()
    {
      unsafe
      {
        int __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asu((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Returns the native value directly, so it reflects any SetMaximumLevel call made since;
        // nothing is cached in this object.
        __result1 = Module1.asy((vtkHyperOctreeFractalSourceFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set the maximum level of the hyperoctree.
    /// </summary>
    public void SetMaximumLevel(int levels)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asu((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // levels is forwarded unchanged; nothing here compares it with the minimum level or
        // rejects zero or negative input.
        Module1.asz((vtkHyperOctreeFractalSourceFake*)__result0,  levels);
      }
    }

    /// <summary>
    /// Set the minimum level of the hyperoctree.
    /// </summary>
    public void SetMinimumLevel(int level)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asu((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // level is not compared with GetMaximumLevel here, so a minimum above the maximum is
        // passed to the native call as is.
        Module1.ata((vtkHyperOctreeFractalSourceFake*)__result0,  level);
      }
    }

    /// <summary>
    /// Get the minimum level of the hyperoctree.
    /// </summary>
    public int GetMinimumLevel()
    {
      unsafe
      {
        int __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asu((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.atb((vtkHyperOctreeFractalSourceFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Choose which plane to project.
    /// </summary>
    public void SetProjectionAxes(int x, int y, int z)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asu((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // x, y and z are forwarded in that order with no range or duplicate check; for example,
        // (0, 0, 1) reaches the native call unchanged.
        Module1.asw((vtkHyperOctreeFractalSourceFake*)__result0,  x,  y, 
         z);
      }
    }

    public vtkHyperOctreeFractalSource() : base(false)
    {
      bool __native_alloc = false;
      try {
        unsafe {
          var __result3 = Module1.asx();
          IntPtr __ptr0 = new IntPtr(__result3);
          this.SetNativePointer(__ptr0);
          // Set only after the pointer is stored, so the finally block disposes the object just
          // when allocation or SetNativePointer threw.
          __native_alloc = true;
        }
      } finally {
        if (!__native_alloc) {
          this.Dispose(true);
        }
      }
    }

    /// <summary>
    /// Hands donothing to the base and allocates no native object.
    /// </summary>
    public vtkHyperOctreeFractalSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer; bConst goes to the base unchanged.
    /// </summary>
    public vtkHyperOctreeFractalSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,  bConst)
    {
    }

    /// <summary>
    /// No fields of its own to release, so both branches forward the disposing flag to the base.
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
