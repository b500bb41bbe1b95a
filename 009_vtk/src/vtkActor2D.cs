using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// vtkActor2D - an actor that draws 2D data
  /// </summary>
  /// <remarks>
  /// <para>
  /// vtkActor2D is used to represent an entity in a rendering scene.
  /// It handles 2D rendering via vtkMapper2D's.
  /// </para>
  /// </remarks>
  /// <seealso>
  /// vtkMapper2D vtkProperty2D vtkProp
  /// </seealso>
  public class vtkActor2D : vtkProp
  {
    /// <summary>
    /// Returns the class name reported by the native object; the text is copied into a managed
    /// string by reading an ANSI, null-terminated buffer.
    /// </summary>
    public new string GetClassName()
    {
      unsafe
      {
        // Every call first downcasts the wrapped pointer to the native actor type; a zero result
        // means the wrapped object is not an actor, and the call stops before any native method
        // runs.
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr pannotherstringreturntemp = new IntPtr(Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)tempthis));
        return Marshal.PtrToStringAnsi(pannotherstringreturntemp);
      }
    }
    /// <summary>
    /// Creates a fresh native object of the same runtime type and wraps it. The wrapper is built
    /// with bConst false, the same flag used for every returned object in these files.
    /// </summary>
    public new vtkActor2D NewInstance()
    {
      unsafe
      {
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkActor2D* tempSKret = Module1.NewInstancevtkActor2D(tempthis);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkActor2D(tempret, false);
      }
    }
    /// <summary>
    /// Static downcast. The argument is first checked as a native object, and only then is the
    /// actor downcast applied.
    /// </summary>
    public static new vtkActor2D SafeDownCast(vtkObject o)
    {
      unsafe
      {
        global::vtkObject* tempo = Module1.vtkObjectSKMeth((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempo))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // This result is not checked for zero, so a non-actor input yields a wrapper around a null
        // pointer rather than an exception.
        global::vtkActor2D* tempSKret = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)tempo);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkActor2D(tempret, false);
      }
    }
    /// <summary>
    /// Get the property object that controls this actors surface
    /// properties.
    /// </summary>
    public vtkProperty2D GetProperty()
    {
      unsafe
      {
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The returned property belongs to the native actor; the wrapper only points at it.
        global::vtkProperty2D* tempSKret = Module1.GetPropertyvtkActor2D(tempthis);
        IntPtr tempret = new IntPtr(tempSKret);
        return new vtkProperty2D(tempret, false);
      }
    }
    /// <summary>
    /// Set the drawing position in display coordinates.
    /// </summary>
    public void SetDisplayPosition(int arg0, int arg1)
    {
      unsafe 
      {
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Display coordinates are whole pixels, so the position is passed as two ints.
        Module1.SetDisplayPositionvtkActor2D(tempthis, arg0, arg1);
      }
    }
    /// <summary>
    /// Set/Get a scale to resize the actor in x/width and y/height.
    /// </summary>
    public void SetWidth(double w)
    {
      unsafe 
      {
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.SetWidthvtkActor2D(tempthis, w);
      }
    }
    /// <summary>
    /// Set/Get a scale to resize the actor in x/width and y/height.
    /// </summary>
    public double GetWidth()
    {
      unsafe
      {
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.GetWidthvtkActor2D(tempthis);
      }
    }
    /// <summary>
    /// Set/Get a scale to resize the actor in x/width and y/height.
    /// </summary>
    public void SetHeight(double h)
    {
      unsafe 
      {
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.SetHeightvtkActor2D(tempthis, h);
      }
    }
    /// <summary>
    /// Set/Get a scale to resize the actor in x/width and y/height.
    /// </summary>
    public double GetHeight()
    {
      unsafe
      {
        global::vtkActor2D* tempthis = Module1.vtkActor2DSKMeth((global::vtkObjectBase*)this.GetNativePointer().ToPointer());
        if (IntPtr.Zero == ((IntPtr)(void*)tempthis))
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.GetHeightvtkActor2D(tempthis);
      }
    }
    /// <summary>
    /// Creates a new native actor2d and wraps it.
    /// </summary>
    public vtkActor2D() : base(false)
    {
      // The flag records whether the native object was created and attached. If the native call or
      // SetNativePointer throws, the finally block disposes the partly built wrapper so no
      // half-initialized object stays alive.
      bool created = false;
      try
      {
        unsafe
        {
          IntPtr retVal = new IntPtr(Module1.vtkActor2DNew());
          this.SetNativePointer(retVal);
        }
        created = true;
      }
      finally
      {
        if (!created)
        {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Calls the base constructor with the flag unchanged and creates no native object here.
    /// </summary>
    public vtkActor2D(bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer without allocating a new one.
    /// </summary>
    public vtkActor2D(IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    private void LocalDispose()
    {
    }
    /// <summary>
    /// On explicit dispose, local cleanup runs first and base disposal runs in finally, so the base
    /// still releases the native object even if local cleanup throws. On finalization only the base
    /// path runs.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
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
        base.Dispose(false);
      }
    }
  }
}
