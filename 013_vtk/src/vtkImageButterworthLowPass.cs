using System;
using System.Runtime.InteropServices;

namespace vtk{

/// <summary>
/// Low-pass Butterworth wrapper with the same cutoff members as the high-pass one; each call
/// downcasts the native pointer first.
/// </summary>
public unsafe class vtkImageButterworthLowPass : vtkThreadedImageAlgorithm
{
  #region Methods

  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new string GetClassName()
  {
    // A zero result means m_instance is not this native type, so the method throws.
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempstr = Module1.vtkImageButterworthLowPass_GetClassName_01(nativeThis);
    return Marshal.PtrToStringAnsi(tempstr);
  }

  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new vtkImageButterworthLowPass NewInstance()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempVal = Module1.vtkImageButterworthLowPass_NewInstance_02(nativeThis);
    return new vtkImageButterworthLowPass(tempVal, false);
  }


  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public static new vtkImageButterworthLowPass SafeDownCast(vtkObject o)
  {
    IntPtr temp = o.GetNativePointer();
    IntPtr nativeObject = Module1.vtkObject_SafeDownCast(temp);
    if(nativeObject == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Only the vtkObject cast is checked; this result is wrapped without a zero check.
    IntPtr tempVal = Module1.vtkImageButterworthLowPass_SafeDownCast_03(nativeObject);
    return new vtkImageButterworthLowPass(tempVal, false);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Sets the cutoff on every axis at once; the per-axis setters override one axis each.
    Module1.vtkImageButterworthLowPass_SetCutOff_04(nativeThis, v);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetXCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Only the X cutoff changes; Y and Z are kept.
    Module1.vtkImageButterworthLowPass_SetXCutOff_05(nativeThis, v);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetYCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkImageButterworthLowPass_SetYCutOff_06(nativeThis, v);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetZCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkImageButterworthLowPass_SetZCutOff_07(nativeThis, v);
  }


  public double GetXCutOff()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Reads one axis only; read all three to see a full per-axis setup.
    return Module1.vtkImageButterworthLowPass_GetXCutOff_08(nativeThis);
  }

  public double GetYCutOff()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    return Module1.vtkImageButterworthLowPass_GetYCutOff_09(nativeThis);
  }

  public double GetZCutOff()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthLowPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    return Module1.vtkImageButterworthLowPass_GetZCutOff_10(nativeThis);
  }

  #endregion



  #region Constructors andf Destructors

  ///<summary>
  ///  Construct instances of vtkImageButterworthLowPass.
  /// </summary>
  public vtkImageButterworthLowPass()
   : base(false)
  {
    bool success = false;
    try{
      // Only exceptions count as failure; a zero pointer from the factory is stored as is.
      IntPtr temp = new IntPtr(Module1.vtkImageButterworthLowPass_New_11());
      SetNativePointer(temp);
      success = true;
    }
    finally{
      // Releases the partial wrapper if native creation or SetNativePointer threw.
      if(!success)
       Dispose(true);
    }
  }

  public vtkImageButterworthLowPass([MarshalAs(UnmanagedType.U1)] bool donothing)
   : base(donothing){
  }

  public vtkImageButterworthLowPass(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
   : base(native, bConst)
  {
  }

  #endregion

  #region Base Handler

  /// <summary>
  /// The empty try still routes base.Dispose(true) through finally.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
  {
    if(A_0)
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
     base.Dispose(false);
  }

  #endregion

}

}
