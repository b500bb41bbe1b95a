using System;
using System.Runtime.InteropServices;

#if CSHARP_WRAPPER_VTK_ALLOW_WARNINGS
#pragma warning disable 109, 114, 219, 465, 628, 1634, 1591
#endif

namespace vtk
{
  public class vtkPointLocator : vtkAbstractPointLocator
  {
    public new string GetClassName()
    {
      IntPtr t0 = vtkPointLocatorDotNet2Module.VTKDOTNET2_downcast_vtkPointLocator(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkPointLocatorDotNet2Module.VTKDOTNET2_vtkPointLocator_GetClassName_03(t0);
      IntPtr t2 = t1;
    
      return Marshal.PtrToStringAnsi(t2);
    }
    public new vtkPointLocator NewInstance()
    {
      IntPtr t0 = vtkPointLocatorDotNet2Module.VTKDOTNET2_downcast_vtkPointLocator(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkPointLocatorDotNet2Module.VTKDOTNET2_vtkPointLocator_NewInstance_05(t0);
      IntPtr t2 = t1;
    
      return new vtkPointLocator(t2, false);
    }
    public static new vtkPointLocator SafeDownCast(vtkObject o)
    {
      IntPtr t0 = vtkPointLocatorDotNet2Module.VTKDOTNET2_vtkPointLocator_SafeDownCast(((vtkObjectBase) o).GetNativePointer());

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkPointLocatorDotNet2Module.VTKDOTNET2_downcast_vtkPointLocator(t0);
      IntPtr t2 = t1;
    
      return new vtkPointLocator(t2, false);
    }
    public int IsInsertedPoint(double x, double y, double z)
    {
      IntPtr t0 = vtkPointLocatorDotNet2Module.VTKDOTNET2_downcast_vtkPointLocator(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return vtkPointLocatorDotNet2Module.VTKDOTNET2_vtkPointLocator_IsInsertedPoint_p_double_p_double_p_double(t0, x, y, z);
    }
    public vtkPointLocator() : base(false)
    {
      bool dispose = false;
      try
      {
        IntPtr t0 = (IntPtr) vtkPointLocatorDotNet2Module.VTKDOTNET2_vtkPointLocator_new_01();

        SetNativePointer(t0);
        dispose = true;
      }
      finally
      {
        if (!dispose)
          base.Dispose(true);
      }
    }
    public vtkPointLocator(bool donothing) : base(donothing)
    {
    }
    public vtkPointLocator(IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    void cnp()
    {
    }
    #region Dispose
    protected override void Dispose(bool disposing)
    {
      if (disposing)
        try
        {
          cnp();
        }
        finally
        {
          base.Dispose(true);
        }
      else
        base.Dispose(false);
    }
    #endregion Dispose
  }
}
