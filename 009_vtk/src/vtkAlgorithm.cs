/*
 * Managed wrapper over a native pipeline-stage object, exposing its ports, input connections,
 * progress reporting, release-data flag and executive through Module1 calls. Instance methods
 * share one shape: m_instance goes through Module1.vtkAlgorithm0, a null result throws
 * ApplicationException, and the resulting pointer goes to the matching Module1 function. Returned
 * native pointers are wrapped in new managed objects with bConst false, and only SafeDownCast
 * checks them for null. Static members call Module1 directly, either returning information keys or
 * setting the default executive prototype. vtkAbstractMapper derives from this class and repeats
 * its constructor and Dispose pattern.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkAlgorithm : vtkObject
  {
    
    /// <summary>
    /// Not marked override, so which GetClassName runs depends on the static type of the reference.
    /// The native characters are copied into a managed string.
    /// </summary>
    public unsafe string GetClassName()
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* __retval = Module1.GetClassName((global::vtkObjectBase*)_Ret);
      return Marshal.PtrToStringAnsi(new IntPtr(__retval));
    }
    
    /// <summary>
    /// The result is always a managed vtkAlgorithm, whatever native class Module1.NewInstance
    /// returns.
    /// </summary>
    public unsafe vtkAlgorithm NewInstance()
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAlgorithm* __retval = Module1.NewInstance(_Ret);
      return new vtkAlgorithm(new IntPtr(__retval), false);
    }
    
    /// <summary>
    /// Two-step resolution: the argument is first checked as a native object, then cast to the
    /// stage type. Only the first step throws on failure; a null from the second step yields a null
    /// result.
    /// </summary>
    public static unsafe vtkAlgorithm SafeDownCast(vtkObject o)
    {      
      global::vtkObject* _Ret;
      // A null o throws NullReferenceException here, before any ApplicationException check can
      // run.
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
      _Ret = Module1.vtkObject1(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAlgorithm* __retval = Module1.vtkAlgorithm0((global::vtkObjectBase*)_Ret);
      if (__retval == null)
      {
        return null;
      }
      // A new managed object is built on every call, so two casts of the same object are never
      // reference-equal.
      return new vtkAlgorithm(new IntPtr(__retval), false);
    }
    
    public unsafe int HasExecutive()
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The native int is returned unchanged, with no conversion to bool.
      return (Module1.HasExecutive(_Ret));
    }
    
    public unsafe vtkExecutive GetExecutive()
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The returned pointer is not checked, so the caller always gets a non-null wrapper. To
      // detect a missing executive, inspect its GetNativePointer() rather than comparing the
      // wrapper to null.
      global::vtkExecutive* __retval = Module1.GetExecutive(_Ret);
      return new vtkExecutive(new IntPtr(__retval), false);
    }
    
    public unsafe vtkInformation GetInputPortInformation(int port)
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // port reaches Module1 with no range check on the managed side. GetNumberOfInputPorts gives
      // the count to validate against.
      global::vtkInformation* __retval = Module1.GetInputPortInformation(_Ret, port);
      return new vtkInformation(new IntPtr(__retval), false);
    }
    
    public unsafe vtkInformation GetOutputPortInformation(int port)
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Same as the input case: port is not checked here, and GetNumberOfOutputPorts gives the
      // count.
      global::vtkInformation* __retval = Module1.GetOutputPortInformation(_Ret, port);
      return new vtkInformation(new IntPtr(__retval), false);
    }
    
    public unsafe int GetNumberOfInputPorts()
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return (Module1.GetNumberOfInputPorts(_Ret));
    }
    
    public unsafe int GetNumberOfOutputPorts()
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return (Module1.GetNumberOfOutputPorts(_Ret));
    }
    
    public unsafe void UpdateProgress(double amount)
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // amount is forwarded as given, with no clamping on the managed side.
      Module1.UpdateProgress(_Ret, amount);
      
    }
    
    public unsafe void SetProgressText(string ptext)
    {
      // Marshal.StringToHGlobalAnsi copies ptext into unmanaged memory, and a null ptext yields a
      // null pointer.
      sbyte* _0 = (sbyte*)Marshal.StringToHGlobalAnsi(ptext).ToPointer();
      global::vtkAlgorithm* _Ret;
      // _2 and _0 point to the same buffer, and _0 is the one kept for the later FreeHGlobal.
      sbyte* _2 = _0;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetProgressText(_Ret, _2);
      // The buffer is freed right after Module1.SetProgressText returns, so the native side must
      // not keep the pointer beyond that call.
      Marshal.FreeHGlobal(new IntPtr((void*)_0));
      
    }
    
    /// <summary>
    /// These static key accessors need no instance. Each call wraps the pointer from Module1 in a
    /// new managed key object, so repeated calls give distinct wrappers.
    /// </summary>
    public static unsafe vtkInformationIntegerKey INPUT_IS_OPTIONAL()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.INPUT_IS_OPTIONAL();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey INPUT_IS_REPEATABLE()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.INPUT_IS_REPEATABLE();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationInformationVectorKey INPUT_REQUIRED_FIELDS()
    {      
      global::vtkInformationInformationVectorKey* __retval = Module1.INPUT_REQUIRED_FIELDS();
      return new vtkInformationInformationVectorKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationStringVectorKey INPUT_REQUIRED_DATA_TYPE()
    {      
      global::vtkInformationStringVectorKey* __retval = Module1.INPUT_REQUIRED_DATA_TYPE();
      return new vtkInformationStringVectorKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationInformationVectorKey INPUT_ARRAYS_TO_PROCESS()
    {      
      global::vtkInformationInformationVectorKey* __retval = Module1.INPUT_ARRAYS_TO_PROCESS();
      return new vtkInformationInformationVectorKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey INPUT_PORT()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.INPUT_PORT();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey INPUT_CONNECTION()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.INPUT_CONNECTION();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    /// <summary>
    /// idx goes straight to Module1.GetInputArrayInformation, and whatever pointer comes back is
    /// wrapped.
    /// </summary>
    public unsafe vtkInformation GetInputArrayInformation(int idx)
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkInformation* __retval = Module1.GetInputArrayInformation(_Ret, idx);
      return new vtkInformation(new IntPtr(__retval), false);
    }
    
    public unsafe void RemoveAllInputs()
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.RemoveAllInputs(_Ret);
      
    }
    
    /// <summary>
    /// The result is typed as vtkDataObject even if the native output belongs to a more derived
    /// class.
    /// </summary>
    public unsafe vtkDataObject GetOutputDataObject(int port)
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkDataObject* __retval = Module1.GetOutputDataObject(_Ret, port);
      return new vtkDataObject(new IntPtr(__retval), false);
    }
    
    /// <summary>
    /// The indices are forwarded in the order port, then connection, with no managed-side check on
    /// either.
    /// </summary>
    public unsafe vtkDataObject GetInputDataObject(int port, int connection)
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkDataObject* __retval = Module1.GetInputDataObject(_Ret, port, connection);
      return new vtkDataObject(new IntPtr(__retval), false);
    }
    
    /// <summary>
    /// This overload calls its own Module1.GetOutputPort overload rather than going through
    /// GetOutputPort(int).
    /// </summary>
    public unsafe vtkAlgorithmOutput GetOutputPort()
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAlgorithmOutput* __retval = Module1.GetOutputPort(_Ret);
      return new vtkAlgorithmOutput(new IntPtr(__retval), false);
    }
    
    public unsafe vtkAlgorithmOutput GetOutputPort(int index)
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAlgorithmOutput* __retval = Module1.GetOutputPort(_Ret, index);
      return new vtkAlgorithmOutput(new IntPtr(__retval), false);
    }
    
    public unsafe int GetNumberOfInputConnections(int port)
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return (Module1.GetNumberOfInputConnections(_Ret, port));
    }
    
    public unsafe int GetTotalNumberOfInputConnections()
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return (Module1.GetTotalNumberOfInputConnections(_Ret));
    }
    
    /// <summary>
    /// port and index are forwarded in that order, and the returned pointer is wrapped without a
    /// null check.
    /// </summary>
    public unsafe vtkAlgorithmOutput GetInputConnection(int port, int index)
    {      
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAlgorithmOutput* __retval = Module1.GetInputConnection(_Ret, port, index);
      return new vtkAlgorithmOutput(new IntPtr(__retval), false);
    }
    
    /// <summary>
    /// ReleaseDataFlagOn and ReleaseDataFlagOff each call their own Module1 function and take no
    /// argument.
    /// </summary>
    public unsafe void ReleaseDataFlagOn()
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.ReleaseDataFlagOn(_Ret);
      
    }
    
    public unsafe void ReleaseDataFlagOff()
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.ReleaseDataFlagOff(_Ret);
      
    }
    
    /// <summary>
    /// output is resolved through Module1.vtkDataObject1 before this instance, and the native int
    /// result is returned unchanged.
    /// </summary>
    public unsafe int UpdateExtentIsEmpty(vtkDataObject output)
    {
      global::vtkAlgorithm* _Ret;
      global::vtkObjectBase* _1 = (global::vtkObjectBase*)output.GetNativePointer().ToPointer();
      global::vtkDataObject* _R1 = Module1.vtkDataObject1(_1);
      if (_R1 == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkObjectBase* _R2 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAlgorithm0(_R2);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return (Module1.UpdateExtentIsEmpty(_Ret, _R1));
    }
    
    /// <summary>
    /// Static, so only proto is checked, through Module1.vtkExecutive1, and no instance pointer is
    /// involved. A null proto throws NullReferenceException.
    /// </summary>
    public static unsafe void SetDefaultExecutivePrototype(vtkExecutive proto)
    {      
      global::vtkObjectBase* _1 = (global::vtkObjectBase*)proto.GetNativePointer().ToPointer();
      global::vtkExecutive* _R1 = Module1.vtkExecutive1(_1);
      if (_R1 == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetDefaultExecutivePrototype(_R1);
      
    }
    
    public static unsafe vtkInformationIntegerKey PRESERVES_DATASET()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.PRESERVES_DATASET();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey PRESERVES_GEOMETRY()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.PRESERVES_GEOMETRY();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey PRESERVES_BOUNDS()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.PRESERVES_BOUNDS();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey PRESERVES_TOPOLOGY()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.PRESERVES_TOPOLOGY();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey PRESERVES_ATTRIBUTES()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.PRESERVES_ATTRIBUTES();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    public static unsafe vtkInformationIntegerKey PRESERVES_RANGES()
    {      
      global::vtkInformationIntegerKey* __retval = Module1.PRESERVES_RANGES();
      return new vtkInformationIntegerKey(new IntPtr(__retval), false);
    }
    
    /// <summary>
    /// base(false) keeps vtkObject from building its own native object, so the pointer from
    /// Module1.AbstractClassNew is installed instead.
    /// </summary>
    public unsafe vtkAlgorithm() : base(false)
    {
      bool _ok = false;
      try
      {
        IntPtr native = new IntPtr((void*)Module1.AbstractClassNew());
        base.SetNativePointer(native);
        _ok = true;
      }
      finally
      {
        // Runs when allocation or SetNativePointer threw, so no half-initialised wrapper is left
        // behind as the exception propagates.
        if (!_ok)
        {
          base.Dispose(true);
        }
      }
    }
    
    /// <summary>
    /// donothing is passed to vtkObject as is. The parameterless constructor takes this same base
    /// path with false before installing its own pointer.
    /// </summary>
    public vtkAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    /// <summary>
    /// Every wrapper-returning method in this class uses this constructor, always with bConst
    /// false.
    /// </summary>
    public vtkAlgorithm(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void Dispose_m_instance()
    {
    }
    
    /// <summary>
    /// Dispose_m_instance runs inside try and base.Dispose(true) runs in finally, so base cleanup
    /// is reached even if the first step throws. With disposing false, the call goes straight to
    /// the base.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        try
        {
          Dispose_m_instance();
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
