/*
 * Wraps a native viewport so managed code can manage the props drawn in it, convert coordinates
 * between display and world, and pick a prop at a pixel location. Each member casts the wrapped
 * pointer to the viewport type, and any prop or collection argument to its own type, throws
 * ApplicationException when a cast yields zero, and then makes one Module1 call. Results that are
 * native objects come back as new wrappers built with bConst false, so two calls return two
 * distinct managed objects. Props can be handled through the ViewProp methods, the Actor2D methods
 * or the Obsolete Prop methods, each routed to its own native call. The GetPick getters read pick
 * parameters back from the native object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// vtkViewport - abstract specification for viewports
  /// </summary>
  /// <remarks>
  /// <para>
  /// vtkViewport is a rectangular drawing area in which props such as
  /// vtkActor2D's are drawn. It also supports coordinate conversion
  /// and picking.
  /// </para>
  /// </remarks>
  /// <seealso>
  /// vtkActor2D vtkProp vtkPropCollection
  /// </seealso>
  public class vtkViewport : vtkObject
  {
    /// <summary>
    /// Follows the same class-name pattern as the other wrappers: cast, then copy the native char
    /// pointer into a managed string. The new modifier hides the base method only for calls made
    /// through a vtkViewport reference.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr pannotherstringreturntemp = new IntPtr(Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)tempthis));
        return Marshal.PtrToStringAnsi(pannotherstringreturntemp);
      }
    }
    /// <summary>
    /// The result is always wrapped as a vtkViewport. If the native object is a subclass, members
    /// that exist only on a managed subclass wrapper cannot be reached through it.
    /// </summary>
    public new vtkViewport NewInstance()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempSKret = Module1.NewInstancevtkViewport(tempthis);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkViewport(tempret, false);
      }
    }
    /// <summary>
    /// Add/Remove different types of props to the collection.
    /// Does not replace AddActor2D(), the current method of rendering vtkActor2Ds.
    /// AddViewProp() simply supports more general vtkProps including
    /// vtkActor2Ds.
    /// </summary>
    public void AddViewProp(vtkProp arg0)
    {
      unsafe
      {
        // The prop is cast before the viewport, so a prop wrapper that fails its cast throws
        // before this object is checked. A null prop fails at the GetNativePointer call itself.
        global::vtkProp* tempArg0 = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Adds through the view-prop native call. HasViewProp and RemoveViewProp act on the same
        // prop through their own native calls.
        Module1.AddViewPropvtkViewport(tempthis, tempArg0);
      }
    }
    ///<summary>
    /// Return any props in this viewport
    ///</summary>
    public vtkPropCollection GetViewProps()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The returned pointer is wrapped in a new vtkPropCollection on each call, so repeated
        // calls give separate managed objects.
        global::vtkPropCollection* tempSKret = Module1.GetViewPropsvtkViewport(tempthis);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkPropCollection(tempret, false);
      }
    }
    /// <summary>
    /// Query props comprising this viewport
    /// </summary>
    public int HasViewProp(vtkProp arg0)
    {
      unsafe
      {
        global::vtkProp* tempArg0 = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The native answer is passed through unchanged as an int, not converted to a bool.
        return Module1.HasViewPropvtkViewport(tempthis, tempArg0);
      }
    }
    ///<summary>
    /// Add/Remove different types of props to the collection.
    ///</summary>
    public void RemoveViewProp(vtkProp arg0)
    {
      unsafe 
      {
        global::vtkProp* tempArg0 = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This mirrors AddViewProp with the same cast order: argument first, then this viewport.
        Module1.RemoveViewPropvtkViewport(tempthis, tempArg0);
      }
    }
    /// <summary>
    /// Remove all view prop from prop collection.
    /// </summary>
    public void RemoveAllViewProps()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // There is no argument, so only the viewport cast can throw.
        Module1.RemoveAllViewPropsvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Methods to render vtkActor2D peers.
    /// </summary>
    public void AddActor2D(vtkProp p)
    {
      unsafe 
      {
        // AddActor2D accepts any vtkProp wrapper, not only vtkActor2D. The only type check is the
        // cast to the native prop type, so the managed signature is no stricter than that cast.
        global::vtkProp* tempp = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)p).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempp))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Routed to its own native call, separate from AddViewProp, so the two add paths are not
        // interchangeable on the managed side.
        Module1.AddActor2DvtkViewport(tempthis, tempp);
      }
    }
    /// <summary>
    /// Methods to render vtkActor2D peers.
    /// </summary>
    public void RemoveActor2D(vtkProp p)
    {
      unsafe
      {
        global::vtkProp* tempp = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)p).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempp))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This is the removal counterpart of AddActor2D, with the same argument-first cast order.
        Module1.RemoveActor2DvtkViewport(tempthis, tempp);
      }
    }
    /// <summary>
    /// Methods to render vtkActor2D peers.
    /// </summary>
    public vtkActor2DCollection GetActors2D()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The actor collection comes back as a new vtkActor2DCollection wrapper on each call.
        global::vtkActor2DCollection* tempSKret = Module1.GetActors2DvtkViewport(tempthis);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkActor2DCollection(tempret, false);
      }
    }
    /// <summary>
    /// Convert from display coordinates to world coordinates.
    /// </summary>
    public void DisplayToWorld()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Neither takes nor returns a value, so the conversion works only on state kept by the
        // native viewport, and its results are read from there too.
        Module1.DisplayToWorldvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Convert from world coordinates to display coordinates.
    /// </summary>
    public void WorldToDisplay()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This is the reverse of DisplayToWorld and likewise works only on native state.
        Module1.WorldToDisplayvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Pick a x-y pixel location among the given props and return the
    /// assembly path of the picked prop.
    /// </summary>
    public vtkAssemblyPath PickPropFrom(double selectionX, double selectionY, vtkPropCollection arg2)
    {
      unsafe 
      {
        // The collection argument is cast first. A null or wrong-typed collection fails before the
        // viewport is checked or any picking runs.
        global::vtkPropCollection* tempArg2 = Module1.vtkPropCollectionSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg2).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg2))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // selectionX and selectionY pass through as doubles without rounding. The returned pointer
        // is wrapped as is, with no zero check, so this method never returns null.
        global::vtkAssemblyPath* tempSKret = Module1.PickPropFromvtkViewport(tempthis, selectionX, selectionY, tempArg2);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkAssemblyPath(tempret, false);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickX()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Each pick getter reads one double from the native object and takes no arguments. The
        // values reflect whatever pick state the native viewport holds at the moment of the call.
        return Module1.GetPickXvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickY()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.GetPickYvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickWidth()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Width and height are read through their own native calls, separately from the X and Y
        // values.
        return Module1.GetPickWidthvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickHeight()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.GetPickHeightvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickX1()
    {
      unsafe 
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // X1, Y1, X2 and Y2 are four further values read the same way. Nothing here derives them
        // on the managed side from X, Y, width or height.
        return Module1.GetPickX1vtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickY1()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.GetPickY1vtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickX2()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.GetPickX2vtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Get the parameters of the Pick operation.
    /// </summary>
    public double GetPickY2()
    {
      unsafe
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.GetPickY2vtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Add/Remove different types of props to the collection.
    /// </summary>
    [Obsolete("This method declared deprecated")]
    public void RemoveProp(vtkProp arg0)
    {
      unsafe
      {
        // This method is marked Obsolete yet still fully wired. It uses the same cast order as
        // RemoveViewProp but calls its own native entry instead of forwarding to RemoveViewProp.
        global::vtkProp* tempArg0 = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.RemovePropvtkViewport(tempthis, tempArg0);
      }
    }
    /// <summary>
    /// Add/Remove different types of props to the collection.
    /// </summary>
    [Obsolete("This method declared deprecated")]
    public void AddProp(vtkProp arg0)
    {
      unsafe
      {
        global::vtkProp* tempArg0 = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This is the deprecated counterpart of AddViewProp. It makes its own native call rather
        // than forwarding to AddViewProp.
        Module1.AddPropvtkViewport(tempthis, tempArg0);
      }
    }
    ///<summary>
    /// Return any props in this viewport
    ///</summary>
    [Obsolete("This method declared deprecated")]
    public vtkPropCollection GetProps()
    {
      unsafe 
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The wrapping matches GetViewProps, through a separate native call, and returns a new
        // collection wrapper each time.
        global::vtkPropCollection* tempSKret = Module1.GetPropsvtkViewport(tempthis);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkPropCollection(tempret, false);
      }
    }
    /// <summary>
    /// Query props comprising this viewport
    /// </summary>
    [Obsolete("This method declared deprecated")]
    public int HasProp(vtkProp arg0)
    {
      unsafe
      {
        global::vtkProp* tempArg0 = Module1.vtkPropSKMeth((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempArg0))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Like HasViewProp, this returns the native int unchanged.
        return Module1.HasPropvtkViewport(tempthis, tempArg0);
      }
    }
    /// <summary>
    /// Remove all props from the prop collection.
    /// </summary>
    [Obsolete("This method declared deprecated")]
    public void RemoveAllProps()
    {
      unsafe 
      {
        global::vtkViewport* tempthis = Module1.vtkViewportSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This is the deprecated counterpart of RemoveAllViewProps, and only the viewport cast can
        // throw.
        Module1.RemoveAllPropsvtkViewport(tempthis);
      }
    }
    /// <summary>
    /// Creates a new native viewport and wraps it.
    /// </summary>
    public vtkViewport() : base(false)
    {
      // created guards the finally block. It becomes true only after vtkViewportNew and
      // SetNativePointer have both returned.
      bool created = false;
      try
      {
        unsafe 
        {
          IntPtr retVal = new IntPtr(Module1.vtkViewportNew());
          this.SetNativePointer(retVal);
        }
        created = true;
      }
      finally
      {
        if (!created)
        {
          // On failure the base cleanup runs for the half-built wrapper, and the exception then
          // continues to the caller.
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Builds a wrapper without creating a native object; donothing is handed to the base
    /// unchanged.
    /// </summary>
    public vtkViewport(bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Attaches to an existing native pointer, and NewInstance builds its result through this
    /// constructor.
    /// </summary>
    public vtkViewport(IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    private void LocalDispose()
    {
    }
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        // LocalDispose runs inside try so that base.Dispose(true) in the finally block still runs
        // if it throws.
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
        // When disposing is false, LocalDispose is skipped and only the base cleanup runs, as in
        // the standard dispose pattern.
        base.Dispose(false);
      }
    }
  }
}
