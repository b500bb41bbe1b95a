namespace vtk {
using System;
using System.Runtime.InteropServices;
using SY = System;
using SYC = System.Collections;
using SYG = System.Collections.Generic;
using SYL = System.Linq;
using SYT = System.Text;
/// <summary> vtkMultiBlockDataSetAlgorithm - Base class for algorithms that produce
///  vtkMultiBlockDataSet as output
/// 
/// </summary>
public class vtkMultiBlockDataSetAlgorithm : vtkAlgorithm
{
  /// <summary>
  /// Each call casts this wrapper's pointer down to the native algorithm class and throws
  /// ApplicationException if the cast yields null.
  /// </summary>
  public string GetClassName() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSetAlgorithm_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiBlockDataSetAlgorithm_GetClassName_01(arg0);
    return Marshal.PtrToStringAnsi(__ret);
  }

  new public vtkMultiBlockDataSetAlgorithm NewInstance() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSetAlgorithm_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiBlockDataSetAlgorithm_NewInstance_01(arg0);
    // The new instance is wrapped with bConst false, the same as every wrapper built in this file.
    return new vtkMultiBlockDataSetAlgorithm(__ret, false);
  }

  public static new vtkMultiBlockDataSetAlgorithm SafeDownCast (vtkObject o) {
    IntPtr input0 = o.GetNativePointer();
    // The general vtkObject cast runs before the class-specific cast, so an unrelated pointer is
    // rejected at the first check.
    IntPtr arg0 = Native.vtkObject_SafeDownCast_01(input0);
    if(arg0 == IntPtr.Zero){ 
       throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiBlockDataSetAlgorithm_SafeDownCast_01(arg0);
    return new vtkMultiBlockDataSetAlgorithm(__ret, false);
  }

  /// <summary>
  /// The port index is passed through unchecked; the parameter is renamed arg0_2 internally so the
  /// pointer does not clash with the index.
  /// </summary>
  public vtkMultiBlockDataSet GetOutput(int arg0) {
    IntPtr pThis = m_instance;
    IntPtr arg0_2 = Native.vtkMultiBlockDataSetAlgorithm_SafeDownCast_01(pThis);
    if(arg0_2 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiBlockDataSetAlgorithm_GetOutput_01(arg0_2,
          arg0);
    // A new wrapper is built on each call, so two calls give two managed objects over the same
    // native output.
    return new vtkMultiBlockDataSet(__ret, false);
  }

  /// <summary>
  /// Get the output data object for a port on this algorithm.
  /// </summary>
  public new vtkMultiBlockDataSet GetOutput() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSetAlgorithm_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // This overload takes no port and calls a separate native entry point.
    IntPtr __ret = Native.vtkMultiBlockDataSetAlgorithm_GetOutput_02(arg0);
    return new vtkMultiBlockDataSet(__ret, false);
  }

  /// <summary>
  /// Set an input of this algorithm.  You should not override these
  /// methods because they are not the only way to connect a pipeline.
  /// Note that these methods support old-style pipeline connections.
  /// When writing new code you should use the more general
  /// vtkAlgorithm::AddInputConnection().  These methods transform the
  /// input index to the input port index, not an index of a connection
  /// within a single port.
  /// </summary>
  public void SetInput(int arg0, vtkDataObject arg1) {
    IntPtr pThis = m_instance;
    // The input's pointer is read before this object is checked, so a null input throws
    // NullReferenceException before the downcast check is reached.
    IntPtr input1 = arg1.GetNativePointer();
    IntPtr arg0_2 = Native.vtkMultiBlockDataSetAlgorithm_SafeDownCast_01(pThis);
    if(arg0_2 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The input must downcast to vtkDataObject; otherwise ApplicationException is thrown and
    // nothing is connected.
    IntPtr arg1_2 = Native.vtkDataObject_SafeDownCast_01(input1);
    if(arg1_2 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    Native.vtkMultiBlockDataSetAlgorithm_SetInput_01(arg0_2,
      arg0, arg1_2);
  }

  /// <summary>
  /// This single-input overload calls a separate native entry point and takes no index.
  /// </summary>
  public void SetInput(vtkDataObject arg0) {
    IntPtr pThis = m_instance;
    IntPtr input1 = arg0.GetNativePointer();
    IntPtr arg0_2 = Native.vtkMultiBlockDataSetAlgorithm_SafeDownCast_01(pThis);
    if(arg0_2 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr arg1_2 = Native.vtkDataObject_SafeDownCast_01(input1);
    if(arg1_2 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    Native.vtkMultiBlockDataSetAlgorithm_SetInput_02(arg0_2,
      arg1_2);
  }

  /// <summary>
  /// The base gets false so it allocates nothing; the native object is created here and attached by
  /// SetNativePointer.
  /// </summary>
  public vtkMultiBlockDataSetAlgorithm():base(false) {
    bool created = false;
    try {
       IntPtr __ret = Native.vtkMultiBlockDataSetAlgorithm_vtkMultiBlockDataSetAlgorithm_01();
       SetNativePointer(__ret);
       created = true;
    } finally {
      // Runs only when creation threw, so the partly built wrapper frees what it holds before the
      // exception propagates.
      if (!created)
        base.Dispose(true);
    }
  }
  /// <summary>
  /// Leaves the wrapper without a native pointer; any method call before one is set fails at the
  /// downcast check.
  /// </summary>
  public vtkMultiBlockDataSetAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing) {}

  public vtkMultiBlockDataSetAlgorithm(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst) {}

  /// <summary>
  /// The empty try with the release in finally keeps base disposal from being interrupted part way
  /// through.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
    if (disposing) {
       try {} finally { base.Dispose(disposing); }
    } else
       base.Dispose(disposing);
  }
 // end of public class vtkMultiBlockDataSetAlgorithm 
 }
} // end of namespace vtk
