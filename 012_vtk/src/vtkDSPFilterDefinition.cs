/*
 * Wraps a native DSP filter definition in a managed vtkObject subclass. Callers can set input and
 * output variable names, add numerator, denominator and forward-numerator weights one value at a
 * time, and read counts and weights back by index. Every instance method follows one path: it
 * takes m_instance, passes it through Module1.aiv to get a typed native pointer, and throws
 * ApplicationException if that pointer is zero. It then makes a single Module1 call and converts
 * the result into an ANSI-decoded string, bool, int, double or new wrapper. The constructors
 * either create a native object through Module1.alv or adopt an existing pointer, and Dispose
 * chains to vtkObject.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Every method depends on m_instance pointing at a native object that aiv accepts. A zero from
  /// aiv is reported as a failed downcast and never reaches the Module1 call that follows it.
  /// </summary>
  public class vtkDSPFilterDefinition : vtkObject
  {
    /// <summary>
    /// After the typed check, the name comes from hq. PtrToStringAnsi copies the native characters
    /// into a new managed string, and the native character data is not freed here.
    /// </summary>
    public unsafe string GetClassName()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      // This guard repeats in every method of the class. A zero pointer stops the call with an
      // exception before any native function receives it.
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* nativeValue = global::Module1.hq((global::vtkObjectBase*) nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return Marshal.PtrToStringAnsi(resultOrThis);
    }
    /// <summary>
    /// Asks alu for a new native object based on this one and wraps the returned pointer in a fresh
    /// managed wrapper.
    /// </summary>
    public unsafe vtkDSPFilterDefinition NewInstance()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDSPFilterDefinition* nativeValue = global::Module1.alu(nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      // The flag is false here, as it is for every vtkDSPFilterDefinition wrapper built from a
      // native pointer in these files.
      return new vtk.vtkDSPFilterDefinition(resultOrThis, false);
    }
    /// <summary>
    /// The cast has two stages with different failure modes. If hi rejects o's native pointer, an
    /// exception is thrown. If only aiv rejects it, the method returns null instead. A null o
    /// throws NullReferenceException at GetNativePointer before either stage runs.
    /// </summary>
    public static unsafe vtkDSPFilterDefinition SafeDownCast(vtkObject o)
    {
      global::vtkObject* nativeResult;
      System.IntPtr thisHandle = o.GetNativePointer();
      nativeResult = global::Module1.hi((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDSPFilterDefinition* nativeValue = global::Module1.aiv((global::vtkObjectBase*) nativeResult);
      if ((nint) nativeValue == 0)
        return null;
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkDSPFilterDefinition(resultOrThis, false);
    }
    /// <summary>
    /// Both pointers are validated before alw runs, with other checked first, so a failed cast on
    /// either side throws before any native copy starts. This object's pointer goes to alw as the
    /// first argument and other's as the second.
    /// </summary>
    public unsafe void Copy(vtkDSPFilterDefinition other)
    {
      global::vtkDSPFilterDefinition* pLocalnativeResult;
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr handleOther = other.GetNativePointer();
      pLocalnativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) handleOther));
      if ((nint) pLocalnativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.alw(nativeResult, pLocalnativeResult);
    }
    /// <summary>
    /// Forwards to alx with only this object's pointer. The class keeps no managed fields, so
    /// nothing on the managed side needs resetting.
    /// </summary>
    public unsafe void Clear()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.alx(nativeResult);
    }
    /// <summary>
    /// Passes both timestep integers unchanged to aly and returns its bool. No range checking
    /// happens on the managed side, so negative or out-of-range timesteps reach native code exactly
    /// as given.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    public unsafe bool IsThisInputVariableInstanceNeeded(int a_timestep, int a_outputTimestep)
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.aly(nativeResult, a_timestep, a_outputTimestep);
    }
    /// <summary>
    /// The three PushBack methods have the same shape and differ only in which entry point receives
    /// the double: alz, ama or amb.
    /// </summary>
    public unsafe void PushBackNumeratorWeight(double a_value)
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.alz(nativeResult, a_value);
    }
    public unsafe void PushBackDenominatorWeight(double a_value)
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.ama(nativeResult, a_value);
    }
    public unsafe void PushBackForwardNumeratorWeight(double a_value)
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.amb(nativeResult, a_value);
    }
    /// <summary>
    /// The managed string is copied into an unmanaged ANSI buffer by StringToHGlobalAnsi, and amc
    /// receives that buffer as a char pointer. Characters the ANSI code page cannot represent are
    /// replaced during this conversion, so such names may not read back identically through
    /// GetInputVariableName.
    /// </summary>
    public unsafe void SetInputVariableName(string a_value)
    {
      System.IntPtr pStra_value = Marshal.StringToHGlobalAnsi(a_value);
      sbyte* sPtra_value = (sbyte*) pStra_value.ToPointer();
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.amc(nativeResult, sPtra_value);
      a_value.Remove(0, a_value.Length);
      System.IntPtr resultOrThis = new System.IntPtr((void*) sPtra_value);
      a_value.Insert(0, Marshal.PtrToStringAnsi(resultOrThis));
      System.IntPtr pStra_value1 = new System.IntPtr((void*) sPtra_value);
      // Releases the buffer allocated at the top of the method. Because the memory is freed here,
      // native code must not keep this pointer after amc returns.
      Marshal.FreeHGlobal(pStra_value1);
    }
    /// <summary>
    /// Uses the same marshalling and freeing sequence as SetInputVariableName, but calls amd
    /// instead of amc.
    /// </summary>
    public unsafe void SetOutputVariableName(string a_value)
    {
      System.IntPtr pStra_value = Marshal.StringToHGlobalAnsi(a_value);
      sbyte* sPtra_value = (sbyte*) pStra_value.ToPointer();
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.amd(nativeResult, sPtra_value);
      a_value.Remove(0, a_value.Length);
      System.IntPtr resultOrThis = new System.IntPtr((void*) sPtra_value);
      a_value.Insert(0, Marshal.PtrToStringAnsi(resultOrThis));
      System.IntPtr pStra_value1 = new System.IntPtr((void*) sPtra_value);
      Marshal.FreeHGlobal(pStra_value1);
    }
    /// <summary>
    /// Copies the characters returned by ame into a managed string. If ame returns zero,
    /// PtrToStringAnsi returns null rather than an empty string.
    /// </summary>
    public unsafe string GetInputVariableName()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* nativeValue = global::Module1.ame(nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return Marshal.PtrToStringAnsi(resultOrThis);
    }
    /// <summary>
    /// The output-name counterpart of GetInputVariableName, reading through amf.
    /// </summary>
    public unsafe string GetOutputVariableName()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* nativeValue = global::Module1.amf(nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return Marshal.PtrToStringAnsi(resultOrThis);
    }
    /// <summary>
    /// The three count getters return the ints from amg, amh and ami unchanged.
    /// </summary>
    public unsafe int GetNumNumeratorWeights()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.amg(nativeResult);
    }
    public unsafe int GetNumDenominatorWeights()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.amh(nativeResult);
    }
    public unsafe int GetNumForwardNumeratorWeights()
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.ami(nativeResult);
    }
    /// <summary>
    /// a_which goes to amj without any bounds check here. Whether an index is valid, for example 3
    /// when only two weights were added, is decided entirely by native code.
    /// </summary>
    public unsafe double GetNumeratorWeight(int a_which)
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.amj(nativeResult, a_which);
    }
    public unsafe double GetDenominatorWeight(int a_which)
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.amk(nativeResult, a_which);
    }
    public unsafe double GetForwardNumeratorWeight(int a_which)
    {
      global::vtkDSPFilterDefinition* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.aml(nativeResult, a_which);
    }
    /// <summary>
    /// Creates a native object through alv and stores it with SetNativePointer. flag becomes true
    /// only after both steps succeed. If either step throws, the finally block calls
    /// base.Dispose(true) before the exception propagates, so the half-built wrapper is torn down.
    /// </summary>
    public unsafe vtkDSPFilterDefinition() : base(false)
    {
      bool flag = false;
      try
      {
        System.IntPtr resultOrThis = new System.IntPtr((void*) global::Module1.alv());
        SetNativePointer(resultOrThis);
        flag = true;
      }
      finally
      {
        if (!flag)
          base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Passes donothing straight to the base constructor. No native object is created here.
    /// </summary>
    public vtkDSPFilterDefinition([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
      
    }
    
    /// <summary>
    /// Adopts an existing native pointer. NewInstance, SafeDownCast and vtkDSPFilterGroup.GetFilter
    /// all use this constructor, and each passes bConst as false.
    /// </summary>
    public vtkDSPFilterDefinition(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
      
    }
    /// <summary>
    /// Has an empty body. Dispose still calls it before the base disposal runs.
    /// </summary>
    private unsafe void ReleaseResources()
    {
      
    }
    /// <summary>
    /// When disposing is true, ReleaseResources runs first, and base.Dispose(true) sits in a
    /// finally block so the base disposal happens even if ReleaseResources throws. When disposing
    /// is false, only base.Dispose(false) runs.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        try
        {
          ReleaseResources();
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
        base.Dispose(false);
    }
  }
}
