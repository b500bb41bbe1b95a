/*
 * Gives managed code a handle on a native algorithm object. Each method reads the stored native
 * pointer and passes it through a Module1 cast call, throwing ApplicationException if that call
 * yields null. It then forwards to one more Module1 call. Instances come from the default
 * constructor, which allocates the native object, or from the pointer constructor that NewInstance
 * and SafeDownCast use.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  /// <summary>
  /// vtkHyperOctreeDepth - creates a cell data representing "hyper" level.
  /// </summary>
  public class vtkHyperOctreeDepth : vtkDataSetAlgorithm
  {
    /// <summary>
    /// Returns null rather than throwing when the native name pointer is zero, since
    /// Marshal.PtrToStringAnsi maps IntPtr.Zero to null.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        sbyte* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asg((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.qj((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        return Marshal.PtrToStringAnsi(__result1);
      }
    }

    public new vtkHyperOctreeDepth NewInstance()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        void* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asg((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.ash((vtkHyperOctreeDepthFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeDepth(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer before any native call; the
    /// pointer from the second cast is wrapped with bConst false.
    /// </summary>
    public new static vtkHyperOctreeDepth SafeDownCast(vtkObject o)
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
        __result2 = Module1.asg((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeDepth(__result1,  false);
        return __result3;
      }
    }

    public vtkHyperOctreeDepth() : base(false)
    {
      bool __native_alloc = false;
      try {
        unsafe {
          var __result3 = Module1.asi();
          IntPtr __ptr0 = new IntPtr(__result3);
          this.SetNativePointer(__ptr0);
          // Set only after SetNativePointer returns, so the finally block disposes the half-built
          // object exactly when allocation or storing the pointer threw.
          __native_alloc = true;
        }
      } finally {
        if (!__native_alloc) {
          this.Dispose(true);
        }
      }
    }

    public vtkHyperOctreeDepth([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkHyperOctreeDepth(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,  bConst)
    {
    }

    /// <summary>
    /// This class adds no state beyond its base, so both branches forward the disposing flag
    /// unchanged.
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
