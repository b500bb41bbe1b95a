/*
 * Wraps a native spline widget for managed callers. Each method downcasts the pointer in
 * m_instance with Module1.vtkSplineWidgetDownCast, throws ApplicationException when that yields
 * IntPtr.Zero, and otherwise forwards its arguments to the matching Module1 entry point. Object
 * arguments such as a plane source, poly data or points are reduced to native pointers by their
 * own downcasts first. Results come back as plain values, an ANSI string, a copied three-element
 * array, or a new wrapper around a returned pointer.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkSplineWidget : vtk3DWidget
  {
    /// <summary>
    /// Marshal.PtrToStringAnsi copies the native name into a managed string, and would return null
    /// for a zero pointer.
    /// </summary>
    public new string GetClassName()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr =  Module1.GetClassName(p);
      return Marshal.PtrToStringAnsi(sptr);
    }

    /// <summary>
    /// Wraps the pointer from the native NewInstance with bConst false, so each call builds a
    /// separate managed wrapper.
    /// </summary>
    public new vtkSplineWidget NewInstance()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.NewInstance(p);
      return new vtkSplineWidget(sptr, false);
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer before any native call. Otherwise
    /// the generic object downcast must succeed before the spline widget downcast result is
    /// wrapped.
    /// </summary>
    public static new vtkSplineWidget SafeDownCast(vtkObject o)
    {
      
      IntPtr sptr;

      IntPtr intptr_t = o.GetNativePointer();
      IntPtr p = Module1.vtkObjectDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.vtkSplineWidgetDownCast(p);
      return new vtkSplineWidget(sptr, false);
    }

    /// <summary>
    /// The plane is downcast before this widget, so an argument of the wrong type throws before the
    /// widget itself is checked.
    /// </summary>
    public void SetPlaneSource(vtkPlaneSource plane)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = plane.GetNativePointer();
      IntPtr p = Module1.vtkPlaneSourceDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p1 = Module1.vtkSplineWidgetDownCast(ip);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetPlaneSource(p1,  p);
    }

    /// <summary>
    /// The X, Y, Z and oblique setters differ only in the Module1 entry point they call.
    /// </summary>
    public void SetProjectionNormalToXAxes()
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetProjectionNormalToXAxes(p);
    }

    public void SetProjectionNormalToYAxes()
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetProjectionNormalToYAxes(p);
    }

    public void SetProjectionNormalToZAxes()
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetProjectionNormalToZAxes(p);
    }

    public void SetProjectionNormalToOblique()
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetProjectionNormalToOblique(p);
    }

    /// <summary>
    /// position is forwarded unchanged, and no range is checked on this side.
    /// </summary>
    public void SetProjectionPosition(double position)
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetProjectionPosition(p,  position);
    }

    /// <summary>
    /// pd is filled rather than returned: the caller supplies the poly data object and only its
    /// native pointer is passed to the call.
    /// </summary>
    public void GetPolyData(vtkPolyData pd)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = pd.GetNativePointer();
      IntPtr p = Module1.vtkPolyDataDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p1 = Module1.vtkSplineWidgetDownCast(ip);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.GetPolyData(p1,  p);
    }

    public void SetResolution(int resolution)
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetResolution(p,  resolution);
    }

    /// <summary>
    /// The handle index and coordinates are forwarded unchecked, so range handling is left to the
    /// native side.
    /// </summary>
    public void SetHandlePosition(int handle, double x, double y, double z)
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetHandlePosition(p,  handle,  x,  y,  z);
    }

    public double[] GetHandlePosition(int handle)
    {
      uint  ui;
      double[] doubleA;
      IntPtr  ip;
      IntPtr _GetHandlePositionC;
      
      ip = this.m_instance;
      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The returned pointer is read as the address of three consecutive 8-byte doubles.
      _GetHandlePositionC = (IntPtr)Module1.GetHandlePosition(p,  handle);
      doubleA = new double[(long)(3)];
      ui = 0;
      // Each double is read as a raw 64-bit pattern at offset ui * 8 and reinterpreted, so ui = 2
      // reads bytes 16 to 23 into doubleA[2]. The array is a copy and does not follow later handle
      // moves.
      for (; ui < 3; ui++)
      {
        doubleA[(long)ui] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64((IntPtr)_GetHandlePositionC, (int)ui * 8 ));
      }
      return doubleA;
    }

    public void SetClosed(int closed)
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetClosed(p,  closed);
    }

    public int IsClosed()
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return (int) Module1.IsClosed(p);
    }

    public double GetSummedLength()
    {
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkSplineWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return (double) Module1.GetSummedLength(p);
    }

    /// <summary>
    /// As with GetPolyData, the points argument is downcast first and only its pointer crosses to
    /// the native call.
    /// </summary>
    public void InitializeHandles(vtkPoints points)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = points.GetNativePointer();
      IntPtr p = Module1.vtkPointsDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p1 = Module1.vtkSplineWidgetDownCast(ip);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.InitializeHandles(p1,  p);
    }
    
    /// <summary>
    /// Passes false to the base so the base does not set up a native object, and then creates one
    /// here. If creation or SetNativePointer throws, success stays false and finally disposes the
    /// half-built wrapper before the exception propagates.
    /// </summary>
    public vtkSplineWidget() : base(false)
    {
      bool success = false;
      try
      {
          this.SetNativePointer(Module1.new_vtkSplineWidget());
          success = true;
      }
      finally
      {
          if (!success)
          {
              this.Dispose(true);
          }
      }
    }

    /// <summary>
    /// Leaves all setup to the base with the given flag, and creates no native object.
    /// </summary>
    public vtkSplineWidget(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer instead of allocating one, and hands bConst to the base
    /// unchanged.
    /// </summary>
    public vtkSplineWidget(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Holds no resources of its own, so both branches forward the same disposing value to the base
    /// Dispose.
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
