using System;
using System.Runtime.InteropServices;

namespace vtk{

/// <summary>
/// High-pass Butterworth wrapper; each member re-derives the native pointer with SafeDownCast and
/// throws ApplicationException on failure.
/// </summary>
public unsafe class vtkImageButterworthHighPass : vtkThreadedImageAlgorithm
{
  #region Methods

  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new string GetClassName()
  {
    // A zero result means m_instance is not this native type, so the call stops before native code
    // runs.
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempstr = Module1.vtkImageButterworthHighPass_GetClassName_01(nativeThis);
    return Marshal.PtrToStringAnsi(tempstr);
  }


  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new vtkImageButterworthHighPass NewInstance()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempVal = Module1.vtkImageButterworthHighPass_NewInstance_02(nativeThis);
    return new vtkImageButterworthHighPass(tempVal, false);
  }


  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public static new vtkImageButterworthHighPass SafeDownCast(vtkObject o)
  {
    IntPtr temp = o.GetNativePointer();
    IntPtr nativeObject = Module1.vtkObject_SafeDownCast(temp);
    if(nativeObject == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Only the vtkObject cast is checked; this result is wrapped without a zero check.
    IntPtr tempVal = Module1.vtkImageButterworthHighPass_SafeDownCast_03(nativeObject);
    return new vtkImageButterworthHighPass(tempVal, false);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Sets one cutoff for all axes; SetXCutOff, SetYCutOff and SetZCutOff then set single axes.
    Module1.vtkImageButterworthHighPass_SetCutOff_04(nativeThis, v);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetXCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Only the X cutoff changes; Y and Z keep their previous values.
    Module1.vtkImageButterworthHighPass_SetXCutOff_05(nativeThis, v);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetYCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkImageButterworthHighPass_SetYCutOff_06(nativeThis, v);
  }


  /// <summary>
  ///  The CutOff defines the attenuation of the filter at a particular
  ///  location, i.e. the filter response at CutOff = 1 / sqrt(2).
  /// </summary>
  public void SetZCutOff(double v)
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkImageButterworthHighPass_SetZCutOff_07(nativeThis, v);
  }


  public double GetXCutOff()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Each axis is read separately because this wrapper exposes no getter for all three at once.
    return Module1.vtkImageButterworthHighPass_GetXCutOff_08(nativeThis);
  }

  public double GetYCutOff()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    return Module1.vtkImageButterworthHighPass_GetYCutOff_09(nativeThis);
  }

  public double GetZCutOff()
  {
    IntPtr nativeThis = Module1.vtkImageButterworthHighPass_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    return Module1.vtkImageButterworthHighPass_GetZCutOff_10(nativeThis);
  }

  #endregion



  #region Constructors andf Destructors

  ///<summary>
  ///  Construct instances of vtkImageButterworthHighPass.
  /// </summary>
  public vtkImageButterworthHighPass()
   : base(false)
  {
    bool success = false;
    try{
      // Only exceptions count as failure here; a zero pointer from the factory is stored as is.
      IntPtr temp = new IntPtr(Module1.vtkImageButterworthHighPass_New_11());
      SetNativePointer(temp);
      success = true;
    }
    finally{
      // Disposes the partial wrapper if native creation or SetNativePointer threw.
      if(!success)
       Dispose(true);
    }
  }

  /// <summary>
  /// Skips native creation and hands donothing to the base unchanged.
  /// </summary>
  public vtkImageButterworthHighPass([MarshalAs(UnmanagedType.U1)] bool donothing)
   : base(donothing){
  }

  public vtkImageButterworthHighPass(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
   : base(native, bConst)
  {
  }

  #endregion

  #region Base Handler

  /// <summary>
  /// The empty try still routes base.Dispose(true) through finally, matching the other wrappers.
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
