/*
 * Wraps a native image blending filter so managed code can configure and query it. Every member
 * first re-derives the native pointer from m_instance through the blend-specific downcast,
 * throwing ApplicationException when that yields zero, and then forwards its arguments to one
 * Module1 export. Objects passed in (inputs, stencil) are first downcast to their native base
 * type. Objects handed back (inputs, stencil, new instances) are wrapped in fresh managed objects
 * built with bConst false. Construction creates the native object and stores it with
 * SetNativePointer, and disposal defers to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

public unsafe class vtkImageBlend : vtkThreadedImageAlgorithm
{
  #region Methods

  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new string GetClassName()
  {
    // The downcast is repeated on every call rather than cached, so a wrapper whose pointer is not
    // a native blend fails here before any native call is made.
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // The export returns a native char pointer, not a managed string.
    IntPtr tempstr = Module1.vtkImageBlend_GetClassName_01(nativeThis);
    // PtrToStringAnsi copies the native characters into a new managed string, and a zero pointer
    // gives null.
    return Marshal.PtrToStringAnsi(tempstr);
  }

  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new vtkImageBlend NewInstance()
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempVal = Module1.vtkImageBlend_NewInstance_02(nativeThis);
    // The returned pointer gets a new managed wrapper with bConst false, the same way GetInput and
    // GetStencil wrap their results.
    return new vtkImageBlend(tempVal, false);
  }


  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public static new vtkImageBlend SafeDownCast(vtkObject o)
  {
    // A null o throws NullReferenceException here, before any native call.
    IntPtr temp = o.GetNativePointer();
    // The generic vtkObject downcast runs first, so a pointer that is not a native object at all
    // is rejected. The type-specific downcast follows.
    IntPtr nativeObject = Module1.vtkObject_SafeDownCast(temp);
    if(nativeObject == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempVal = Module1.vtkImageBlend_SafeDownCast_03(nativeObject);
    return new vtkImageBlend(tempVal, false);
  }


  /// <summary>
  ///  Set an input of this filter.
  /// </summary>
  public new void SetInput(vtkDataObject input)
  {
    // The input is reduced to a native data object before the filter pointer is resolved, so a bad
    // input fails first. A null input throws NullReferenceException.
    IntPtr tempnative0 = input.GetNativePointer();
    IntPtr nativeInput = Module1.vtkDataObject_SafeDownCast(tempnative0);
    if(nativeInput == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // This form passes no index. The overload below passes num, which selects the input slot.
    Module1.vtkImageBlend_SetInput_04(nativeThis, nativeInput);
  }


  /// <summary>
  ///  Set an input of this filter.
  /// </summary>
  public new void SetInput(int num, vtkDataObject input)
  {
    IntPtr tempnative0 = input.GetNativePointer();
    IntPtr nativeInput = Module1.vtkDataObject_SafeDownCast(tempnative0);
    if(nativeInput == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // num is forwarded unchanged, with no range check on this side.
    Module1.vtkImageBlend_SetInput_05(nativeThis, num, nativeInput);
  }


  /// <summary>
  ///  Get any input of this filter.
  /// </summary>
  public new vtkDataObject GetInput()
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempVal = Module1.vtkImageBlend_GetInput_06(nativeThis);
    // Each call builds a separate managed wrapper, so results of two calls are never the same
    // managed reference even when they wrap the same native pointer.
    return new vtkDataObject(tempVal, false);
  }


  /// <summary>
  ///  Get any input of this filter.
  /// </summary>
  public new vtkDataObject GetInput(int num)
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // num is forwarded as given and the result is wrapped like the single-input form.
    IntPtr tempVal = Module1.vtkImageBlend_GetInput_07(nativeThis, num);
    return new vtkDataObject(tempVal, false);
  }


  /// <summary>
  ///  Get the number of inputs to this blender.
  /// </summary>
  public int GetNumberOfInputs()
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    return Module1.vtkImageBlend_GetNumberOfInputs_08(nativeThis);
  }


  /// <summary>
  ///  Set the opacity of an input image.
  /// </summary>
  public void SetOpacity(int idx, double opacity)
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // idx selects the input whose opacity is set, and GetOpacity reads it back with the same
    // index.
    Module1.vtkImageBlend_SetOpacity_09(nativeThis, idx, opacity);
  }

  /// <summary>
  ///  Get the opacity of an input image.
  /// </summary>
  public double GetOpacity(int idx)
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    return Module1.vtkImageBlend_GetOpacity_10(nativeThis, idx);
  }


  /// <summary>
  ///  Set a stencil that defines the blending.
  /// </summary>
  public void SetStencil(vtkImageStencilData stencil)
  {
    IntPtr tempnative0 = stencil.GetNativePointer();
    // The stencil is checked as native stencil data before the filter pointer is resolved, in the
    // same order SetInput uses.
    IntPtr nativeStencil = Module1.vtkImageStencilData_SafeDownCast(tempnative0);
    if(nativeStencil == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkImageBlend_SetStencil_11(nativeThis, nativeStencil);
  }

  /// <summary>
  ///  Get the stencil that defines the blending.
  /// </summary>
  public vtkImageStencilData GetStencil()
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempVal = Module1.vtkImageBlend_GetStencil_12(nativeThis);
    return new vtkImageStencilData(tempVal, false);
  }


  /// <summary>
  ///  Set BlendMode to Normal alpha blending.
  /// </summary>
  public void SetBlendModeToNormal()
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // Takes no argument: the mode is chosen by which export is called, and GetBlendModeAsString
    // reports the current one as text.
    Module1.vtkImageBlend_SetBlendModeToNormal_13(nativeThis);
  }

  /// <summary>
  ///  Set BlendMode to Compound alpha blending.
  /// </summary>
  public void SetBlendModeToCompound()
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkImageBlend_SetBlendModeToCompound_14(nativeThis);
  }

  /// <summary>
  ///  Get the blend mode as a string.
  /// </summary>
  public string GetBlendModeAsString()
  {
    IntPtr nativeThis = Module1.vtkImageBlend_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempstr = Module1.vtkImageBlend_GetBlendModeAsString_15(nativeThis);
    return Marshal.PtrToStringAnsi(tempstr);
  }

  #endregion



  #region Constructors andf Destructors

  ///<summary>
  ///  Construct instances of vtkImageBlend.
  /// </summary>
  public vtkImageBlend()
   : base(false)
  {
    bool success = false;
    try{
      // If the native factory call or SetNativePointer throws, success stays false.
      IntPtr temp = new IntPtr(Module1.vtkImageBlend_New_16());
      SetNativePointer(temp);
      success = true;
    }
    finally{
      // On failure the half-built object is disposed before the exception leaves the constructor.
      if(!success)
       Dispose(true);
    }
  }

  /// <summary>
  /// donothing goes straight to the base. The parameterless constructor instead calls base(false)
  /// and then creates its own native object.
  /// </summary>
  public vtkImageBlend([MarshalAs(UnmanagedType.U1)] bool donothing)
   : base(donothing){
  }

  /// <summary>
  /// Wraps an existing native pointer; every wrapper returned by the methods above is built this
  /// way with bConst false.
  /// </summary>
  public vtkImageBlend(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
   : base(native, bConst)
  {
  }

  #endregion

  #region Base Handler

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
  {
    // Both branches end in base.Dispose with the same flag as received.
    if(A_0)
    {
      try
      {
        
      }
      finally
      {
        // The try block holds no blend-specific cleanup, and the finally makes sure the base call
        // still runs.
        base.Dispose(true);
      }
    }
    else
     base.Dispose(false);
  }

  #endregion

}

}
