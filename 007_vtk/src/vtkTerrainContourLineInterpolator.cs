/*
 * Wraps a native terrain contour line interpolator and exposes only the class name, instance
 * creation, downcasting, construction and disposal. Every native call first downcasts m_instance
 * with Module1.vtkTerrainContourLineInterpolatorDownCast and throws ApplicationException when that
 * yields zero.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkTerrainContourLineInterpolator : vtkContourLineInterpolator
  {
    public new string GetClassName()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTerrainContourLineInterpolatorDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr =  Module1.GetClassName(p);
      return Marshal.PtrToStringAnsi(sptr);
    }

    /// <summary>
    /// Wraps the pointer from the native NewInstance in a new managed object on each call.
    /// </summary>
    public new vtkTerrainContourLineInterpolator NewInstance()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTerrainContourLineInterpolatorDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.NewInstance(p);
      return new vtkTerrainContourLineInterpolator(sptr, false);
    }

    /// <summary>
    /// Runs two checks: a generic object downcast that throws on zero, then the type-specific
    /// downcast used for the wrapper.
    /// </summary>
    public static new vtkTerrainContourLineInterpolator SafeDownCast(vtkObject o)
    {
      
      IntPtr sptr;

      IntPtr intptr_t = o.GetNativePointer();
      IntPtr p = Module1.vtkObjectDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.vtkTerrainContourLineInterpolatorDownCast(p);
      return new vtkTerrainContourLineInterpolator(sptr, false);
    }

    
    /// <summary>
    /// The base is constructed with false and the native object is created here. A failure before
    /// success is set disposes the wrapper in finally.
    /// </summary>
    public vtkTerrainContourLineInterpolator() : base(false)
    {
      bool success = false;
      try
      {
          this.SetNativePointer(Module1.new_vtkTerrainContourLineInterpolator());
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

    public vtkTerrainContourLineInterpolator(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer rather than allocating one.
    /// </summary>
    public vtkTerrainContourLineInterpolator(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Forwards both cases to the base Dispose.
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
