/*
 * Exposes a native contour filter to managed code, one method per native call. Every method first
 * resolves this instance's stored pointer through the same Module1 cast and throws
 * ApplicationException if it comes back null, so the failure happens before the filter is reached.
 * Contour values are set by index with SetValue, by count with SetNumberOfContours, or in bulk
 * with GenerateValues. Point merging uses the locator given to SetLocator or the one made by
 * CreateDefaultLocator.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  /// <summary>
  /// vtkHyperOctreeDualGridContourFilter - computes and outputs contours of hyperoctrees
  /// </summary>
  /// <remarks>
  /// <para>This filter contours a hyperoctree using its dual grid and outputs polygonal data.
  /// </para>
  /// </remarks>
  public class vtkHyperOctreeDualGridContourFilter : vtkPolyDataAlgorithm
  {
    /// <summary>
    /// The name is copied out with Marshal.PtrToStringAnsi, which returns null when the native
    /// pointer is zero.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        sbyte* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.qj((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        return Marshal.PtrToStringAnsi(__result1);
      }
    }

    /// <summary>
    /// Each call builds a new managed wrapper with bConst false around the pointer the native call
    /// returns, so two calls never return the same wrapper object.
    /// </summary>
    public new vtkHyperOctreeDualGridContourFilter NewInstance()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        void* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.ask((vtkHyperOctreeDualGridContourFilterFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeDualGridContourFilter(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. A null result from the first
    /// cast throws ApplicationException, and the pointer from the second cast is wrapped with
    /// bConst false.
    /// </summary>
    public new static vtkHyperOctreeDualGridContourFilter SafeDownCast(vtkObject o)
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
        __result2 = Module1.asj((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeDualGridContourFilter(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// i and value reach the native call unchanged; nothing here checks i against
    /// GetNumberOfContours, so an out-of-range index is not rejected on the managed side.
    /// </summary>
    public void SetValue(int i, double value)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.asl((vtkHyperOctreeDualGridContourFilterFake*)__result0,  i,  value);
      }
    }

    /// <summary>
    /// Reads the value at index i straight from the native list; i is not range-checked here and
    /// nothing is cached.
    /// </summary>
    public double GetValue(int i)
    {
      unsafe
      {
        double __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.asm((vtkHyperOctreeDualGridContourFilterFake*) __result0,  i);
        return __result1;
      }
    }

    /// <summary>
    /// Set the number of contours in the list of contour values.
    /// </summary>
    public void SetNumberOfContours(int number)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // number is forwarded as is; a zero or negative count is not rejected on the managed side.
        Module1.aso((vtkHyperOctreeDualGridContourFilterFake*)__result0,  number);
      }
    }

    /// <summary>
    /// Get the number of contours in the list of contour values.
    /// </summary>
    public int GetNumberOfContours()
    {
      unsafe
      {
        int __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.asp((vtkHyperOctreeDualGridContourFilterFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Convenience method to generates a list of contour values.
    /// </summary>
    public void GenerateValues(int numContours, double rangeStart, double rangeEnd)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // numContours, rangeStart and rangeEnd are forwarded as given, with no check that the
        // count is positive or that the range is ordered.
        Module1.asq((vtkHyperOctreeDualGridContourFilterFake*)__result0,  numContours,  rangeStart, 
         rangeEnd);
      }
    }

    /// <summary>
    /// Set a spatial locator for merging points.
    /// </summary>
    public void SetLocator(vtkPointLocator locator)
    {
      unsafe
      {
        vtkPointLocatorFake* __result0;
        void* __result1;
        // A null locator throws NullReferenceException here, before either native call, so this
        // method cannot pass a null locator through.
        IntPtr __arg0 = locator.GetNativePointer();
        __result0 = Module1.ua((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Both casts run before the setter call, so a failed cast on either the locator or this
        // filter throws without touching the filter.
        IntPtr __arg1 = this.m_instance;
        __result1 = Module1.asj((vtkObjectBaseFake*)__arg1);
        if ((IntPtr)__result1 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.ass((vtkHyperOctreeDualGridContourFilterFake*)__result1,  __result0);
      }
    }

    public void CreateDefaultLocator()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.asj((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Takes no arguments, and the managed object keeps no locator reference of its own.
        Module1.ast((vtkHyperOctreeDualGridContourFilterFake*)__result0);
      }
    }

    public vtkHyperOctreeDualGridContourFilter() : base(false)
    {
      bool __native_alloc = false;
      try {
        unsafe {
          var __result3 = Module1.asr();
          IntPtr __ptr0 = new IntPtr(__result3);
          this.SetNativePointer(__ptr0);
          // The flag is set only after SetNativePointer, so the finally block disposes the object
          // exactly when allocation or storing the pointer threw.
          __native_alloc = true;
        }
      } finally {
        if (!__native_alloc) {
          this.Dispose(true);
        }
      }
    }

    /// <summary>
    /// donothing is handed to the base constructor, and no native object is allocated here.
    /// </summary>
    public vtkHyperOctreeDualGridContourFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer; bConst is passed to the base unchanged.
    /// </summary>
    public vtkHyperOctreeDualGridContourFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,  bConst)
    {
    }

    /// <summary>
    /// This class adds no fields, so disposing forwards to the base with the same flag on both
    /// branches.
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
