/*
 * Wraps the native cone source, a pipeline producer with no input, adding access to its angle
 * alongside the type query, construction and disposal members.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkConeSource : vtkPolyDataAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr cThisPtr = vtkConeSource_GetClassName_11(m_instance);
      return Marshal.PtrToStringAnsi(cThisPtr);
    }

    public new vtkConeSource NewInstance()
    {
      IntPtr cThisPtr = vtkConeSource_NewInstance_11(m_instance);
      return new vtkConeSource(cThisPtr, false);
    }

    public new static vtkConeSource SafeDownCast(vtkObject o)
    {
      IntPtr cThisPtr = vtkConeSource_SafeDownCast_12(o.GetNativePointer());
      return new vtkConeSource(cThisPtr, false);
    }

    /// <summary>
    /// The native cone ties angle to height and radius, so setting the angle recomputes the radius
    /// from the current height; with height 1, an angle of 45 degrees gives radius 1.
    /// </summary>
    public void SetAngle(double angle)
    {
      vtkConeSource_SetAngle_13(m_instance,
        angle);
    }

    public double GetAngle()
    {
      return vtkConeSource_GetAngle_14(m_instance);
    }

    public vtkConeSource() : base(false)
    {
      bool created = false;
      try
      {
        IntPtr pNative = vtkConeSource_New();
        SetNativePointer(pNative);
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
    /// Forwards donothing to the base without calling vtkConeSource_New, so this constructor
    /// creates no native cone itself.
    /// </summary>
    public vtkConeSource(bool donothing) : base(donothing)
    {
    }

    public vtkConeSource(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void DeleteThis()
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
