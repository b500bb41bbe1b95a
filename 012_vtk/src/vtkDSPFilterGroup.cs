/*
 * Wraps a native group of DSP filter definitions. Managed code can add a filter, remove one by
 * output variable name, and count and fetch filters by index. It can also add and query
 * per-timestep input instances that carry vtkFloatArray data, and read cached input and output
 * arrays by filter index and timestep. Each instance method turns m_instance into a typed pointer
 * through Module1.ang, throws ApplicationException on zero, and makes one native call. Filter and
 * array arguments are checked the same way through aiv and ts before that call. String arguments
 * travel as temporary unmanaged ANSI buffers that are freed once the native call returns.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Ties into vtkDSPFilterDefinition in two places. AddFilter validates its argument with the same
  /// aiv cast that class uses, and GetFilter returns a vtkDSPFilterDefinition wrapper, so
  /// definitions move in and out of the group as ordinary managed objects.
  /// </summary>
  public class vtkDSPFilterGroup : vtkObject
  {
    /// <summary>
    /// Matches vtkDSPFilterDefinition.GetClassName except that the typed check goes through ang.
    /// </summary>
    public unsafe string GetClassName()
    {
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* nativeValue = global::Module1.hq((global::vtkObjectBase*) nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return Marshal.PtrToStringAnsi(resultOrThis);
    }
    /// <summary>
    /// Wraps the pointer returned by anh in a new group wrapper with bConst false.
    /// </summary>
    public unsafe vtkDSPFilterGroup NewInstance()
    {
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDSPFilterGroup* nativeValue = global::Module1.anh(nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkDSPFilterGroup(resultOrThis, false);
    }
    /// <summary>
    /// A zero from the first stage, hi, throws. The pointer from the second stage, ang, is wrapped
    /// exactly as returned.
    /// </summary>
    public static unsafe vtkDSPFilterGroup SafeDownCast(vtkObject o)
    {
      global::vtkObject* nativeResult;
      System.IntPtr thisHandle = o.GetNativePointer();
      nativeResult = global::Module1.hi((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDSPFilterGroup* nativeValue = global::Module1.ang((global::vtkObjectBase*) nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkDSPFilterGroup(resultOrThis, false);
    }
    /// <summary>
    /// The filter's pointer is validated before the group's. A null filter throws
    /// NullReferenceException at GetNativePointer, and an object that aiv rejects throws
    /// ApplicationException; in both cases anj is never called.
    /// </summary>
    public unsafe void AddFilter(vtkDSPFilterDefinition filter)
    {
      global::vtkDSPFilterDefinition* pLocalnativeResult;
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr handleOther = filter.GetNativePointer();
      pLocalnativeResult = global::Module1.aiv((global::vtkObjectBase*) ((void*) handleOther));
      if ((nint) pLocalnativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.anj(nativeResult, pLocalnativeResult);
    }
    /// <summary>
    /// The output variable name is marshalled to a temporary ANSI buffer, passed to ank, and freed
    /// afterwards with FreeHGlobal.
    /// </summary>
    public unsafe void RemoveFilter(string a_outputVariableName)
    {
      System.IntPtr pStra_outputVariableName = Marshal.StringToHGlobalAnsi(a_outputVariableName);
      sbyte* sPtra_outputVariableName = (sbyte*) pStra_outputVariableName.ToPointer();
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.ank(nativeResult, sPtra_outputVariableName);
      a_outputVariableName.Remove(0, a_outputVariableName.Length);
      System.IntPtr resultOrThis = new System.IntPtr((void*) sPtra_outputVariableName);
      a_outputVariableName.Insert(0, Marshal.PtrToStringAnsi(resultOrThis));
      System.IntPtr pStra_outputVariableName1 = new System.IntPtr((void*) sPtra_outputVariableName);
      Marshal.FreeHGlobal(pStra_outputVariableName1);
    }
    [return: MarshalAs(UnmanagedType.U1)]
    public unsafe bool IsThisInputVariableInstanceNeeded(string a_name, int a_timestep, int a_outputTimestep)
    {
      System.IntPtr pStra_name = Marshal.StringToHGlobalAnsi(a_name);
      sbyte* sPtra_name = (sbyte*) pStra_name.ToPointer();
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The result is stored in __ret so that the ANSI name buffer can be freed before the method
      // returns.
      bool __ret = global::Module1.anl(nativeResult, sPtra_name, a_timestep, a_outputTimestep);
      System.IntPtr pStra_name1 = new System.IntPtr((void*) sPtra_name);
      Marshal.FreeHGlobal(pStra_name1);
      return __ret;
    }
    [return: MarshalAs(UnmanagedType.U1)]
    public unsafe bool IsThisInputVariableInstanceCached(string a_name, int a_timestep)
    {
      System.IntPtr pStra_name = Marshal.StringToHGlobalAnsi(a_name);
      sbyte* sPtra_name = (sbyte*) pStra_name.ToPointer();
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      bool __ret = global::Module1.anm(nativeResult, sPtra_name, a_timestep);
      System.IntPtr pStra_name1 = new System.IntPtr((void*) sPtra_name);
      Marshal.FreeHGlobal(pStra_name1);
      return __ret;
    }
    /// <summary>
    /// The name buffer is allocated first. Then the vtkFloatArray is cast through ts, and then the
    /// group through ang. Only after all three succeed does ann receive the name, timestep and
    /// array together.
    /// </summary>
    public unsafe void AddInputVariableInstance(string a_name, int a_timestep, vtkFloatArray a_data)
    {
      System.IntPtr pStra_name = Marshal.StringToHGlobalAnsi(a_name);
      sbyte* sPtra_name = (sbyte*) pStra_name.ToPointer();
      System.IntPtr handlea_data = a_data.GetNativePointer();
      global::vtkFloatArray* pLocala_data = global::Module1.ts((global::vtkObjectBase*) ((void*) handlea_data));
      if ((nint) pLocala_data == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.ann(nativeResult, sPtra_name, a_timestep, pLocala_data);
      System.IntPtr pStra_name1 = new System.IntPtr((void*) sPtra_name);
      Marshal.FreeHGlobal(pStra_name1);
    }
    /// <summary>
    /// Selects by filter position and timestep, then wraps whatever anp returns in a new
    /// vtkFloatArray with bConst false. Neither index is checked on the managed side.
    /// </summary>
    public unsafe vtkFloatArray GetCachedInput(int a_whichFilter, int a_whichTimestep)
    {
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkFloatArray* nativeValue = global::Module1.anp(nativeResult, a_whichFilter, a_whichTimestep);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkFloatArray(resultOrThis, false);
    }
    /// <summary>
    /// The output-side counterpart of GetCachedInput, reading through anq.
    /// </summary>
    public unsafe vtkFloatArray GetCachedOutput(int a_whichFilter, int a_whichTimestep)
    {
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkFloatArray* nativeValue = global::Module1.anq(nativeResult, a_whichFilter, a_whichTimestep);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkFloatArray(resultOrThis, false);
    }
    /// <summary>
    /// Unlike the parameterless getter on vtkDSPFilterDefinition, this picks a filter by index
    /// through anr and then copies that filter's name into a managed string.
    /// </summary>
    public unsafe string GetInputVariableName(int a_whichFilter)
    {
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* nativeValue = global::Module1.anr(nativeResult, a_whichFilter);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return Marshal.PtrToStringAnsi(resultOrThis);
    }
    /// <summary>
    /// Returns the count from ans. Use it as the upper bound when picking a filter index for
    /// GetFilter, GetInputVariableName or the cached-array getters.
    /// </summary>
    public unsafe int GetNumFilters()
    {
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.ans(nativeResult);
    }
    /// <summary>
    /// Both wrappers must pass the ang cast. other is cast first, so an invalid argument throws
    /// before this group's own pointer is checked.
    /// </summary>
    public unsafe void Copy(vtkDSPFilterGroup other)
    {
      global::vtkDSPFilterGroup* pLocalnativeResult;
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr handleOther = other.GetNativePointer();
      pLocalnativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) handleOther));
      if ((nint) pLocalnativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.ant(nativeResult, pLocalnativeResult);
    }
    /// <summary>
    /// Returns a new vtkDSPFilterDefinition wrapper around anu's pointer, so the result supports
    /// every method of that class. Two calls with the same index produce two distinct managed
    /// wrappers.
    /// </summary>
    public unsafe vtkDSPFilterDefinition GetFilter(int a_whichFilter)
    {
      global::vtkDSPFilterGroup* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.ang((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDSPFilterDefinition* nativeValue = global::Module1.anu(nativeResult, a_whichFilter);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkDSPFilterDefinition(resultOrThis, false);
    }
    /// <summary>
    /// Follows the same construction pattern as vtkDSPFilterDefinition, creating the native object
    /// through ani. If SetNativePointer or ani throws, the finally block disposes the base before
    /// the exception leaves.
    /// </summary>
    public unsafe vtkDSPFilterGroup() : base(false)
    {
      bool flag = false;
      try
      {
        System.IntPtr resultOrThis = new System.IntPtr((void*) global::Module1.ani());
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
    /// Forwards donothing to the base constructor and creates no native object.
    /// </summary>
    public vtkDSPFilterGroup([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
      
    }
    
    /// <summary>
    /// Adopts an existing native pointer without any type check.
    /// </summary>
    public vtkDSPFilterGroup(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
      
    }
    /// <summary>
    /// There are no extra resources to release, so both branches pass the disposing flag straight
    /// to the base.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        base.Dispose(true);
      }
      else
        base.Dispose(false);
    }
  }
}
