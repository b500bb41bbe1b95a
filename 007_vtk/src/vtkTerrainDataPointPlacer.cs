/*
 * Wraps a native terrain data point placer and offers the class name, a new instance, downcasting,
 * three constructors and disposal. Each native call is preceded by
 * Module1.vtkTerrainDataPointPlacerDownCast, and an ApplicationException is thrown if that returns
 * zero.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkTerrainDataPointPlacer : vtkPointPlacer
  {
    /// <summary>
    /// PtrToStringAnsi copies the name, so the result stays valid independent of the native object.
    /// </summary>
    public new string GetClassName()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTerrainDataPointPlacerDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr =  Module1.GetClassName(p);
      return Marshal.PtrToStringAnsi(sptr);
    }

    public new vtkTerrainDataPointPlacer NewInstance()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTerrainDataPointPlacerDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.NewInstance(p);
      return new vtkTerrainDataPointPlacer(sptr, false);
    }

    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. A non-null one must pass the
    /// generic downcast before the placer downcast result is wrapped.
    /// </summary>
    public static new vtkTerrainDataPointPlacer SafeDownCast(vtkObject o)
    {
      
      IntPtr sptr;

      IntPtr intptr_t = o.GetNativePointer();
      IntPtr p = Module1.vtkObjectDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.vtkTerrainDataPointPlacerDownCast(p);
      return new vtkTerrainDataPointPlacer(sptr, false);
    }

    
    /// <summary>
    /// If native creation throws, success remains false and finally disposes this wrapper, so no
    /// half-initialised object escapes.
    /// </summary>
    public vtkTerrainDataPointPlacer() : base(false)
    {
      bool success = false;
      try
      {
          this.SetNativePointer(Module1.new_vtkTerrainDataPointPlacer());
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
    /// Leaves setup entirely to the base, using donothing.
    /// </summary>
    public vtkTerrainDataPointPlacer(bool donothing) : base(donothing)
    {
    }

    public vtkTerrainDataPointPlacer(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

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
