using System;
using System.Runtime.InteropServices;

#if CSHARP_WRAPPER_VTK_ALLOW_WARNINGS
#pragma warning disable 109, 114, 219, 465, 628, 1634, 1591
#endif

namespace vtk
{
  public class vtkBSPCuts : vtkObject
  {
    public new string GetClassName()
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_GetClassName_03(t0);
      IntPtr t2 = t1;
    
      return Marshal.PtrToStringAnsi(t2);
    }
    public new vtkBSPCuts NewInstance()
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_NewInstance_05(t0);
      IntPtr t2 = t1;
    
      return new vtkBSPCuts(t2, false);
    }
    public static new vtkBSPCuts SafeDownCast(vtkObject o)
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_SafeDownCast(((vtkObjectBase) o).GetNativePointer());

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(t0);
      IntPtr t2 = t1;
    
      return new vtkBSPCuts(t2, false);
    }
    public void CreateCuts(vtkKdNode kd)
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkKdNode(((vtkObjectBase) kd).GetNativePointer());

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(m_instance);

      if(t1 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_CreateCuts_p_vtkKdNode(t1, t0);
    }
    public vtkKdNode GetKdNodeTree()
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_GetKdNodeTree_05(t0);
      IntPtr t2 = t1;
    
      return new vtkKdNode(t2, false);
    }
    public int Equals(vtkBSPCuts other, double tolerance)
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(other.GetNativePointer());

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr t1 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(m_instance);

      if(t1 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_Equals_p_vtkBSPCuts_double(t1, t0, tolerance);
    }
    public void PrintTree()
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_PrintTree_0(t0);
    }
    public void PrintArrays()
    {
      IntPtr t0 = vtkBSPCutsDotNet2Module.VTKDOTNET2_downcast_vtkBSPCuts(m_instance);

      if(t0 == default(IntPtr))
        throw new ApplicationException("Could not downcast pointer to native class.");
      vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_PrintArrays_0(t0);
    }
    public vtkBSPCuts() : base(false)
    {
      bool dispose = false;
      try
      {
        IntPtr t0 = (IntPtr) vtkBSPCutsDotNet2Module.VTKDOTNET2_vtkBSPCuts_new_01();

        SetNativePointer(t0);
        dispose = true;
      }
      finally
      {
        if (!dispose)
          base.Dispose(true);
      }
    }
    public vtkBSPCuts(bool donothing) : base(donothing)
    {
    }
    public vtkBSPCuts(IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    void cns()
    {
    }
    #region Dispose
    protected override void Dispose(bool disposing)
    {
      if (disposing)
        try
        {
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
