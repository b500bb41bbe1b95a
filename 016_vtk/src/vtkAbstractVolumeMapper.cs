/*
 * Exposes a native volume mapper object to managed code. Each method passes the pointer held in
 * m_instance to a matching native entry point. Where a value comes back, the method turns the
 * returned pointer into a string or into a new wrapper object. The five scalar-mode setters and
 * GetScalarModeAsString all act on the same native setting. The parameterless constructor creates
 * the native object itself, while the other two constructors leave construction to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkAbstractVolumeMapper : vtkAbstractMapper3D
  {
    public string GetClassName()
    {
      IntPtr tempret = (IntPtr)(vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_GetClassName_01(m_instance));
      // PtrToStringAnsi copies the native characters into a new managed string and returns null
      // when the pointer is zero.
      return Marshal.PtrToStringAnsi(tempret);
    }
    public vtkAbstractVolumeMapper NewInstance()
    {
      IntPtr tempret = (IntPtr)(vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_NewInstance_02(m_instance));
      // Each call builds a fresh wrapper around the returned pointer with bConst false, so
      // repeated calls never hand back the same managed object.
      return new vtkAbstractVolumeMapper(tempret, false);
    }
    public vtkDataSet GetDataSetInput()
    {
      IntPtr tempret = (IntPtr)(vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_GetDataSetInput_03(m_instance));
      return new vtkDataSet(tempret, false);
    }
    public vtkDataObject GetDataObjectInput()
    {
      IntPtr tempret = (IntPtr)(vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_GetDataObjectInput_04(m_instance));
      return new vtkDataObject(tempret, false);
    }
    public void SetScalarModeToDefault()
    {
      vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_SetScalarModeToDefault_05(m_instance);
    }
    public void SetScalarModeToUsePointData()
    {
      vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_SetScalarModeToUsePointData_06(m_instance);
    }
    public void SetScalarModeToUseCellData()
    {
      vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_SetScalarModeToUseCellData_07(m_instance);
    }
    public void SetScalarModeToUsePointFieldData()
    {
      vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_SetScalarModeToUsePointFieldData_08(m_instance);
    }
    public void SetScalarModeToUseCellFieldData()
    {
      vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_SetScalarModeToUseCellFieldData_09(m_instance);
    }
    public string GetScalarModeAsString()
    {
      IntPtr tempret = (IntPtr)(vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_GetScalarModeAsString_10(m_instance));
      return Marshal.PtrToStringAnsi(tempret);
    }
    /// <summary>
    /// base(false) leaves native creation to this body. If the native call or SetNativePointer
    /// throws, bSucceed stays false and the finally block disposes the partly built wrapper before
    /// the exception propagates.
    /// </summary>
    public vtkAbstractVolumeMapper() : base(false)
    {
      bool bSucceed = false;
      try
      {
        IntPtr ptr = (IntPtr)(vtkAbstractVolumeMapperNativeMethods.vtkAbstractVolumeMapper_new_11());
        SetNativePointer(ptr);
        bSucceed = true;
      }
      finally
      {
        if (bSucceed == false)
        {
          base.Dispose(true);
        }
      }
    }

    public vtkAbstractVolumeMapper(bool donothing) : base(donothing)
    {
    }

    public vtkAbstractVolumeMapper(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Explicit disposal (disposing true) and finalizer disposal (false) both end in the base
    /// Dispose with the same flag. The empty try only serves to place base.Dispose(true) in a
    /// finally.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing == true)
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
