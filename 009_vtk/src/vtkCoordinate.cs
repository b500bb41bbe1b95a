/*
 * Wraps a native coordinate object so managed code can pick the coordinate system of a point, set
 * its value, attach a viewport, and read the point back converted into world, viewport or display
 * terms. Every member follows one pattern: cast the wrapped native pointer to the coordinate type,
 * throw ApplicationException if that cast yields zero, make one Module1 call, and turn the result
 * into a managed string, a new wrapper or a freshly copied array. The SetCoordinateSystemTo
 * methods and SetValue describe the input point. The GetComputed methods take the viewport to
 * convert against as an argument. Only the parameterless constructor creates a native object; the
 * other two attach to an existing pointer or defer to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// vtkCoordinate - a representation of a location in one of several coordinate systems
  /// </summary>
  /// <remarks>
  /// <para>
  /// vtkCoordinate allows you to specify a position in display, normalized
  /// display, viewport, normalized viewport, view or world coordinates and
  /// to compute its value in world, viewport and display coordinates with
  /// respect to a given viewport.
  /// </para>
  /// </remarks>
  /// <seealso>
  /// vtkViewport vtkActor2D
  /// </seealso>
  public class vtkCoordinate : vtkObject
  {
    /// <summary>
    /// Returns the class name reported by the native object. The new modifier only hides the base
    /// method, so a call made through a base-typed reference runs the base version instead of this
    /// one.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        // Every member begins with this cast of the wrapped pointer. A zero result stops the call
        // with an exception before any other native work is done.
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The native call yields a char pointer, and PtrToStringAnsi copies those bytes into a
        // managed string, so the returned string does not depend on the native buffer afterwards.
        IntPtr pannotherstringreturntemp = new IntPtr(Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)tempthis));
        return Marshal.PtrToStringAnsi(pannotherstringreturntemp);
      }
    }
    /// <summary>
    /// Asks the native object for a new instance and wraps it with bConst false, the same flag
    /// every wrapper built in this file uses. The returned wrapper is a separate managed object
    /// from this one.
    /// </summary>
    public new vtkCoordinate NewInstance()
    {
      unsafe
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempSKret = Module1.NewInstancevtkCoordinate(tempthis);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkCoordinate(tempret, false);
      }
    }
    /// <summary>
    /// Two-step downcast; returns null when the object is not a coordinate.
    /// </summary>
    public static new vtkCoordinate SafeDownCast(vtkObject o)
    {
      unsafe
      {
        // A null o fails at this line, before any native call. The first cast, to the generic
        // object type, throws rather than returning null when it yields zero.
        global::vtkObject* tempo = Module1.vtkObjectSKMeth((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempo))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Only this second cast may fail quietly. The code treats a zero result as "not a
        // coordinate" and hands the caller null instead of a wrapper around a zero pointer.
        global::vtkCoordinate* tempSKret = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)tempo);
        if (IntPtr.Zero == ((IntPtr)(void*)tempSKret))
        {
          return null;
        }
        IntPtr tempret = new IntPtr(tempSKret);
        // A successful cast is wrapped in a new managed object, distinct from the wrapper passed
        // in as o.
        return new vtkCoordinate(tempret, false);
      }
    }
    /// <summary>
    /// Specify the coordinate system in which this coordinate is defined.
    /// </summary>
    public void SetCoordinateSystemToDisplay()
    {
      unsafe
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The six SetCoordinateSystemTo methods differ only in which Module1 call they make. None
        // of them takes a value, so SetValue has to be called as well to give the point its
        // numbers.
        Module1.SetCoordinateSystemToDisplayvtkCoordinate(tempthis);
      }
    }
    /// <summary>
    /// Specify the coordinate system in which this coordinate is defined.
    /// </summary>
    public void SetCoordinateSystemToNormalizedDisplay()
    {
      unsafe
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.SetCoordinateSystemToNormalizedDisplayvtkCoordinate(tempthis);
      }
    }
    /// <summary>
    /// Specify the coordinate system in which this coordinate is defined.
    /// </summary>
    public void SetCoordinateSystemToViewport()
    {
      unsafe
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.SetCoordinateSystemToViewportvtkCoordinate(tempthis);
      }
    }
    /// <summary>
    /// Specify the coordinate system in which this coordinate is defined.
    /// </summary>
    public void SetCoordinateSystemToNormalizedViewport()
    {
      unsafe 
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.SetCoordinateSystemToNormalizedViewportvtkCoordinate(tempthis);
      }
    }
    /// <summary>
    /// Specify the coordinate system in which this coordinate is defined.
    /// </summary>
    public void SetCoordinateSystemToView()
    {
      unsafe
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.SetCoordinateSystemToViewvtkCoordinate(tempthis);
      }
    }
    /// <summary>
    /// Specify the coordinate system in which this coordinate is defined.
    /// </summary>
    public void SetCoordinateSystemToWorld()
    {
      unsafe
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.SetCoordinateSystemToWorldvtkCoordinate(tempthis);
      }
    }
    /// <summary>
    /// Reads the current system back as text. As in GetClassName, the native char pointer is copied
    /// into a managed string.
    /// </summary>
    public string GetCoordinateSystemAsString()
    {
      unsafe
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr pannotherstringreturntemp = new IntPtr(Module1.GetCoordinateSystemAsStringvtkCoordinate(tempthis));
        return Marshal.PtrToStringAnsi(pannotherstringreturntemp);
      }
    }
    /// <summary>
    /// Set the value of the coordinate in the specified coordinate system.
    /// </summary>
    public void SetValue(double a, double b)
    {
      unsafe 
      {
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Sends both values straight to the native object, where they are read in whichever system
        // the most recent SetCoordinateSystemTo call selected.
        Module1.SetValuevtkCoordinate(tempthis, a, b);
      }
    }
    /// <summary>
    /// Specify a Viewport for converting world/view coordinates to viewport coordinates.
    /// </summary>
    public void SetViewport(vtkViewport viewport)
    {
      unsafe
      {
        // The viewport argument is cast before this object. A viewport that fails its cast
        // therefore throws even when this wrapper is fine, and a null viewport fails before either
        // cast.
        global::vtkViewport* tempviewport = Module1.vtkViewportSKMeth((global::vtkObjectBase*)((vtkObjectBase)viewport).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempviewport))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Only the native viewport pointer is passed on. This wrapper stores no managed field for
        // viewport, so it does not keep the managed viewport wrapper alive.
        Module1.SetViewportvtkCoordinate(tempthis, tempviewport);
      }
    }
    /// <summary>
    /// Determines the current value in world coordinates.
    /// </summary>
    public double[] GetComputedWorldValue(vtkViewport arg0)
    {
      unsafe 
      {
        // The order matches SetViewport: the viewport argument is checked first, then this object.
        global::vtkViewport* tempArg0 = Module1.vtkViewportSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The native result is a bare pointer to doubles, and three of them are copied out one by
        // one.
        double* tempSKret = Module1.GetComputedWorldValuevtkCoordinate(tempthis, tempArg0);
        // A new array is allocated on every call, so callers can keep or change it without
        // touching native data. For example, a native buffer holding 1.5, 2.0, 0.0 comes back as
        // {1.5, 2.0, 0.0}.
        double[] tempret = new double[3];
        System.UInt32 SKi;
        // The count of three is fixed, so the native buffer must hold at least three doubles. SKi
        // serves as both the pointer offset and the array slot.
        for (SKi=0; SKi < 3; SKi++ )
        {
          tempret[SKi] = *(tempSKret + SKi);
        }
        return tempret;
      }
    }
    /// <summary>
    /// Determines the current value in viewport coordinates.
    /// </summary>
    public int[] GetComputedViewportValue(vtkViewport arg0)
    {
      unsafe
      {
        global::vtkViewport* tempArg0 = Module1.vtkViewportSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Viewport values come back as two ints, so only two slots are copied, whereas the world
        // variant copies three doubles.
        int* tempSKret = Module1.GetComputedViewportValuevtkCoordinate(tempthis, tempArg0);
        int[] tempret = new int[2];
        System.UInt32 SKi;
        for (SKi=0; SKi < 2; SKi++ )
        {
          tempret[SKi] = *(tempSKret + SKi);
        }
        return tempret;
      }
    }
    /// <summary>
    /// Determines the current value in display coordinates.
    /// </summary>
    public int[] GetComputedDisplayValue(vtkViewport arg0)
    {
      unsafe
      {
        global::vtkViewport* tempArg0 = Module1.vtkViewportSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This is the same two-int copy as the viewport variant, read from a different native
        // call.
        int* tempSKret = Module1.GetComputedDisplayValuevtkCoordinate(tempthis, tempArg0);
        int[] tempret = new int[2];
        System.UInt32 SKi;
        for (SKi=0; SKi < 2; SKi++ )
        {
          tempret[SKi] = *(tempSKret + SKi);
        }
        return tempret;
      }
    }
    /// <summary>
    /// Determines the current value in local display coordinates only.
    /// </summary>
    public int[] GetComputedLocalDisplayValue(vtkViewport arg0)
    {
      unsafe 
      {
        global::vtkViewport* tempArg0 = Module1.vtkViewportSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Two ints again. The copy logic is identical to GetComputedDisplayValue; only the native
        // call differs.
        int* tempSKret = Module1.GetComputedLocalDisplayValuevtkCoordinate(tempthis, tempArg0);
        int[] tempret = new int[2];
        System.UInt32 SKi;
        for (SKi=0; SKi < 2; SKi++ )
        {
          tempret[SKi] = *(tempSKret + SKi);
        }
        return tempret;
      }
    }
    /// <summary>
    /// Determines the current value in double viewport coordinates.
    /// </summary>
    public double[] GetComputedDoubleViewportValue(vtkViewport arg0)
    {
      unsafe
      {
        global::vtkViewport* tempArg0 = Module1.vtkViewportSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This is the double counterpart of GetComputedViewportValue. It copies two doubles, so a
        // value such as 10.25 keeps its fraction, which the int variant cannot carry.
        double* tempSKret = Module1.GetComputedDoubleViewportValuevtkCoordinate(tempthis, tempArg0);
        double[] tempret = new double[2];
        System.UInt32 SKi;
        for (SKi=0; SKi < 2; SKi++ )
        {
          tempret[SKi] = *(tempSKret + SKi);
        }
        return tempret;
      }
    }
    /// <summary>
    /// Determines the current value in double display coordinates.
    /// </summary>
    public double[] GetComputedDoubleDisplayValue(vtkViewport arg0)
    {
      unsafe
      {
        global::vtkViewport* tempArg0 = Module1.vtkViewportSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkCoordinate* tempthis = Module1.vtkCoordinateSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This is the double counterpart of GetComputedDisplayValue, again copying two values into
        // a new array.
        double* tempSKret = Module1.GetComputedDoubleDisplayValuevtkCoordinate(tempthis, tempArg0);
        double[] tempret = new double[2];
        System.UInt32 SKi;
        for (SKi=0; SKi < 2; SKi++ )
        {
          tempret[SKi] = *(tempSKret + SKi);
        }
        return tempret;
      }
    }
    /// <summary>
    /// Creates a new native coordinate and wraps it.
    /// </summary>
    public vtkCoordinate() : base(false)
    {
      // created stays false until both the native creation and SetNativePointer have returned.
      // That lets the finally block tell a failed construction from a good one.
      bool created = false;
      try
      {
        unsafe
        {
          IntPtr retVal = new IntPtr(Module1.vtkCoordinateNew());
          this.SetNativePointer(retVal);
        }
        created = true;
      }
      finally
      {
        // This runs only on failure. It performs the base cleanup for the half-built wrapper, and
        // the original exception still propagates once finally ends.
        if (!created)
        {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Passes donothing straight to the base constructor. No native object is created and no
    /// pointer is set here.
    /// </summary>
    public vtkCoordinate(bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Attaches to an existing native pointer without creating one. NewInstance and SafeDownCast
    /// build their results through this constructor.
    /// </summary>
    public vtkCoordinate(IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    private void LocalDispose()
    {
    }
    /// <summary>
    /// With disposing true, LocalDispose runs first and the base cleanup follows. With disposing
    /// false, only the base cleanup runs.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        // The try/finally ensures base.Dispose(true) still runs if LocalDispose throws.
        try
        {
          LocalDispose();
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
      {
        // On this path LocalDispose is skipped, following the standard dispose pattern in which a
        // class's own managed members are left alone when disposing is false.
        base.Dispose(false);
      }
    }
  }
}
