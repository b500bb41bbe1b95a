namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  /// <summary>
  /// vtkHyperOctreeSampleFunction - generate hierarchical data by evaluating a function.
  /// </summary>
  /// <remarks>
  /// <para>vtkHyperOctreeSampleFunction is a source object that creates a hierarchical dataset
  /// by evaluating a function and generating scalar values from the function.
  /// In addition to specifying the implicit function - the size of the box
  /// and number of levels of subdivision must be set.
  ///
  /// You should probably "clamp" the result of the implicit function
  /// between some interval, say (0,1). This can be accomplished by
  /// setting the output scalar type to char (or unsigned char). In
  /// this way, the output of this object could be input to a volume
  /// renderer, or other visualization techniques. Use the
  /// SetOutputScalarTypeTo methods to set the type of output scalar values.
  /// </para>
  /// </remarks>
  public class vtkHyperOctreeSampleFunction : vtkHyperOctreeAlgorithm
  {
    /// <summary>
    /// Every instance call first casts the stored pointer, and a zero result throws
    /// ApplicationException before native code runs.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        sbyte* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.qj((vtkObjectBaseFake*) __result0);
        __result1 = new IntPtr(__result2);
        // PtrToStringAnsi copies the native name, so the returned string stays valid on its own.
        return Marshal.PtrToStringAnsi(__result1);
      }
    }

    /// <summary>
    /// Each call wraps the newly returned native pointer in a fresh managed object.
    /// </summary>
    public new vtkHyperOctreeSampleFunction NewInstance()
    {
      unsafe
      {
        void* __result0;
        IntPtr __result1;
        void* __result2;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result2 = Module1.ati((vtkHyperOctreeSampleFunctionFake*) __result0);
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeSampleFunction(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// A null o throws NullReferenceException and a failed vtkObject cast throws
    /// ApplicationException; a failed cast to this class returns null.
    /// </summary>
    public new static vtkHyperOctreeSampleFunction SafeDownCast(vtkObject o)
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
        __result2 = Module1.ath((vtkObjectBaseFake*) __result0);
        if ((IntPtr)__result2 == IntPtr.Zero) {
            return null;
        }
        __result1 = new IntPtr(__result2);
        var __result3 = new vtkHyperOctreeSampleFunction(__result1,  false);
        return __result3;
      }
    }

    /// <summary>
    /// Get the maximum level of the hyperoctree.
    /// </summary>
    public int GetLevels()
    {
      unsafe
      {
        int __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.atu((vtkHyperOctreeSampleFunctionFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set the maximum level of the hyperoctree.
    /// </summary>
    public void SetLevels(int levels)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The level count is forwarded unchecked, and nothing here keeps it at or above the value
        // set through SetMinLevels.
        Module1.atv((vtkHyperOctreeSampleFunctionFake*)__result0,  levels);
      }
    }

    /// <summary>
    /// Get the minimum level of subdivision.
    /// </summary>
    public int GetMinLevels()
    {
      unsafe
      {
        int __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.atw((vtkHyperOctreeSampleFunctionFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set the minimum level of subdivision.
    /// </summary>
    public void SetMinLevels(int minLevels)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The value is forwarded unchecked, and nothing here keeps it at or below the value set
        // through SetLevels.
        Module1.atx((vtkHyperOctreeSampleFunctionFake*)__result0,  minLevels);
      }
    }

    /// <summary>
    /// Set/Get a threshold value.  Leaves with value above this threshold will be explored.
    /// </summary>
    public double GetThreshold()
    {
      unsafe
      {
        double __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.aty((vtkHyperOctreeSampleFunctionFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set/Get a threshold value.  Leaves with value above this threshold will be explored.
    /// </summary>
    public void SetThreshold(double threshold)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The threshold is passed through as given; the comparison against leaf values happens on
        // the native side.
        Module1.atz((vtkHyperOctreeSampleFunctionFake*)__result0,  threshold);
      }
    }

    /// <summary>
    /// How many of the first axis to produce. It can be 1, 2 or 3.
    /// This makes a 1D, 2D or 3D intersection of the set.
    /// </summary>
    public int GetDimension()
    {
      unsafe
      {
        int __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.aua((vtkHyperOctreeSampleFunctionFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// How many of the first axis to produce. It can be 1, 2 or 3.
    /// This makes a 1D, 2D or 3D intersection of the set.
    /// </summary>
    public void SetDimension(int dim)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The documented range of 1 to 3 is not checked here; any integer reaches native code.
        Module1.aub((vtkHyperOctreeSampleFunctionFake*)__result0,  dim);
      }
    }

    /// <summary>
    /// Set / Get the Width, the Height and the Depth of the box.
    /// </summary>
    public double GetWidth()
    {
      unsafe
      {
        double __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.auc((vtkHyperOctreeSampleFunctionFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set / Get the Width, the Height and the Depth of the box.
    /// </summary>
    public void SetWidth(double width)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The width is forwarded unchecked, and zero or negative sizes are not rejected by this
        // wrapper.
        Module1.aud((vtkHyperOctreeSampleFunctionFake*)__result0,  width);
      }
    }

    /// <summary>
    /// Set / Get the Width, the Height and the Depth of the box.
    /// </summary>
    public double GetHeight()
    {
      unsafe
      {
        double __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.aue((vtkHyperOctreeSampleFunctionFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set / Get the Width, the Height and the Depth of the box.
    /// </summary>
    public void SetHeight(double height)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The height is forwarded unchecked, with the same lack of checks as the width.
        Module1.auf((vtkHyperOctreeSampleFunctionFake*)__result0,  height);
      }
    }

    /// <summary>
    /// Set / Get the Width, the Height and the Depth of the box.
    /// </summary>
    public double GetDepth()
    {
      unsafe
      {
        double __result1;
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        __result1 = Module1.aug((vtkHyperOctreeSampleFunctionFake*) __result0);
        return __result1;
      }
    }

    /// <summary>
    /// Set / Get the Width, the Height and the Depth of the box.
    /// </summary>
    public void SetDepth(double depth)
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The depth is forwarded unchecked, with the same lack of checks as the width and height.
        Module1.auh((vtkHyperOctreeSampleFunctionFake*)__result0,  depth);
      }
    }

    /// <summary>
    /// Each SetOutputScalarTypeTo method takes no argument and calls its own native entry point;
    /// this wrapper stores no record of the chosen type.
    /// </summary>
    public void SetOutputScalarTypeToDouble()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atj((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToFloat()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atk((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToLong()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atl((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToUnsignedLong()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atm((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToInt()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atn((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToUnsignedInt()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.ato((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToShort()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atp((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToUnsignedShort()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atq((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    /// <summary>
    /// Per the class remarks, char or unsigned char output is the way to clamp the function's
    /// result.
    /// </summary>
    public void SetOutputScalarTypeToChar()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.atr((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public void SetOutputScalarTypeToUnsignedChar()
    {
      unsafe
      {
        void* __result0;
        IntPtr __arg0 = this.m_instance;
        __result0 = Module1.ath((vtkObjectBaseFake*)__arg0);
        if ((IntPtr)__result0 == IntPtr.Zero) {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.ats((vtkHyperOctreeSampleFunctionFake*)__result0);
      }
    }

    public vtkHyperOctreeSampleFunction() : base(false)
    {
      bool __native_alloc = false;
      try {
        unsafe {
          var __result3 = Module1.att();
          IntPtr __ptr0 = new IntPtr(__result3);
          this.SetNativePointer(__ptr0);
          // The flag is set only after SetNativePointer succeeds, so Dispose(true) in the finally
          // runs only when construction failed; the exception still reaches the caller.
          __native_alloc = true;
        }
      } finally {
        if (!__native_alloc) {
          this.Dispose(true);
        }
      }
    }

    public vtkHyperOctreeSampleFunction([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkHyperOctreeSampleFunction(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,  bConst)
    {
    }

    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        // Nothing class-specific is released; the finally block ensures base.Dispose(true) is
        // always reached.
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
