/*
 * Wraps a native parallel Exodus reader object for managed callers and adds file-range, file-id,
 * variable-array and DSP filter controls to the inherited reader wrapper. Every instance method
 * reads the inherited m_instance handle and converts it to the native reader type through
 * Module1.aoc. If that conversion gives zero, the method throws ApplicationException; otherwise it
 * forwards its arguments to one Module1 entry point. String arguments are copied into unmanaged
 * ANSI buffers for the call and freed afterwards, and native strings coming back are copied into
 * managed strings.
 */
namespace vtk
{
  /// <summary>
  /// Derives from vtkExodusReader, so m_instance, GetNativePointer, SetNativePointer and the base
  /// Dispose used throughout come from that chain.
  /// </summary>
  public class vtkPExodusReader : vtkExodusReader
  {
    /// <summary>
    /// After the downcast check, wraps the sbyte pointer returned by Module1.hq in an IntPtr and
    /// copies it with PtrToStringAnsi, so the caller gets its own managed string; a zero pointer
    /// would give null.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkPExodusReader* nativeThis;
      nint nameHandle;
      sbyte* className;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      // This check recurs in every instance method: a zero result means the stored handle could
      // not be viewed as the native reader type, and the method throws before any native call on
      // it is made.
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      className = global::Module1.hq ((global::vtkObjectBase*)nativeThis);
      nameHandle = new System.IntPtr ((void*)className);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi (nameHandle);
    }

    /// <summary>
    /// Asks Module1.aod for a new native object based on this one and wraps the returned pointer
    /// through the (IntPtr, bool) constructor, passing false as the second argument.
    /// </summary>
    public unsafe vtkPExodusReader NewInstance() {
      global::vtkPExodusReader* nativeThis;
      nint instanceHandle;
      global::vtkPExodusReader* nativeInstance;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      nativeInstance = global::Module1.aod (nativeThis);
      instanceHandle = new System.IntPtr ((void*)nativeInstance);
      return new global::vtk.vtkPExodusReader (instanceHandle, false);
    }

    /// <summary>
    /// Uses two conversions. The first, on o's native pointer, must give non-zero or
    /// ApplicationException is thrown. The second, to the reader type, returns null when it gives
    /// zero, so a valid object of another native type yields null rather than an exception. A null
    /// o fails at GetNativePointer with NullReferenceException before any native call.
    /// </summary>
    public static unsafe vtkPExodusReader SafeDownCast(vtkObject o) {
      global::vtkObject* nativeObject;
      nint resultHandle;
      global::vtkPExodusReader* nativeResult;
      System.IntPtr objectPointer = ((vtkObjectBase)o).GetNativePointer();
      nativeObject = global::Module1.hi ((global::vtkObjectBase*)objectPointer.ToPointer ());
      if (!((0 != (nint)nativeObject))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      nativeResult = global::Module1.aoc ((global::vtkObjectBase*)nativeObject);
      if (0 == (nint)nativeResult) {
        return null;
      }
      resultHandle = new System.IntPtr ((void*)nativeResult);
      return new global::vtk.vtkPExodusReader (resultHandle, false);
    }

    /// <summary>
    /// Both integers go to Module1.aoe unchanged; nothing here checks their range or that the first
    /// is not above the second.
    /// </summary>
    public unsafe void SetFileRange(int arg0, int arg1) {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aoe (nativeThis, arg0, arg1);
    }

    /// <summary>
    /// Nothing is cached, so each call reads the count from the native object through Module1.aof.
    /// </summary>
    public unsafe int GetNumberOfFileNames() {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      int count;
      count = global::Module1.aof (nativeThis);
      return count;
    }

    /// <summary>
    /// The flag is passed as a plain int; any non-zero meaning is decided natively.
    /// </summary>
    public unsafe void SetGenerateFileIdArray(int flag) {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aoh (nativeThis, flag);
    }

    public unsafe int GetNumberOfVariableArrays() {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      int count;
      count = global::Module1.aoi (nativeThis);
      return count;
    }

    /// <summary>
    /// a_which is passed to Module1.aoj without a bounds check against GetNumberOfVariableArrays;
    /// the returned name is copied into a managed string with PtrToStringAnsi.
    /// </summary>
    public unsafe string GetVariableArrayName(int a_which) {
      global::vtkPExodusReader* nativeThis;
      nint nameHandle;
      sbyte* arrayName;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      arrayName = global::Module1.aoj (nativeThis, a_which);
      nameHandle = new System.IntPtr ((void*)arrayName);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi (nameHandle);
    }

    /// <summary>
    /// Takes no arguments and forwards straight to Module1.aok on the checked native reader.
    /// </summary>
    public unsafe void EnableDSPFiltering() {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aok (nativeThis);
    }

    /// <summary>
    /// The filter's pointer is converted and checked before this reader's. A filter of the wrong
    /// native type therefore throws even when this wrapper is valid, and a null a_filter throws
    /// NullReferenceException at GetNativePointer. Both native pointers then go to Module1.aol.
    /// </summary>
    public unsafe void AddFilter(vtkDSPFilterDefinition a_filter) {
      global::vtkPExodusReader* nativeThis;
      global::vtkDSPFilterDefinition* nativeFilter;
      System.IntPtr filterPointer = ((vtkObjectBase)a_filter).GetNativePointer();
      nativeFilter = global::Module1.aiv ((global::vtkObjectBase*)filterPointer.ToPointer ());
      if (!((0 != (nint)nativeFilter))) {
        var filterError = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw filterError;
      }
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aol (nativeThis, nativeFilter);
    }

    /// <summary>
    /// StartAddingFilter, the AddFilter... calls and FinishAddingFilter each forward to their own
    /// Module1 entry point on the same native reader. Any order they need among themselves is kept
    /// on the native side and is not checked here.
    /// </summary>
    public unsafe void StartAddingFilter() {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aom (nativeThis);
    }

    /// <summary>
    /// The name is copied into an unmanaged ANSI buffer by StringToHGlobalAnsi and that buffer is
    /// passed to Module1.aon. Characters outside the ANSI code page may not survive this copy.
    /// </summary>
    public unsafe void AddFilterInputVar(string name) {
      sbyte* nativeName;
      global::vtkPExodusReader* nativeThis;
      nint nameHandle;
      {
        System.IntPtr nameBuffer = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi (name);
        nativeName = (sbyte*)nameBuffer.ToPointer ();
      }
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aon (nativeThis, nativeName);
      name.Remove (0, name.Length);
      nameHandle = new System.IntPtr ((void*)nativeName);
      name.Insert (0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi (nameHandle));
      // Releases the buffer allocated at the top of the method, so the native side cannot rely on
      // this pointer once the call has returned.
      System.IntPtr freeHandle = new System.IntPtr ((void*)nativeName);
      System.Runtime.InteropServices.Marshal.FreeHGlobal (freeHandle);
    }

    /// <summary>
    /// Uses the same ANSI buffer marshaling as AddFilterInputVar, forwarding to Module1.aoo and
    /// freeing the buffer at the end.
    /// </summary>
    public unsafe void AddFilterOutputVar(string name) {
      sbyte* nativeName;
      global::vtkPExodusReader* nativeThis;
      nint nameHandle;
      {
        System.IntPtr nameBuffer = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi (name);
        nativeName = (sbyte*)nameBuffer.ToPointer ();
      }
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aoo (nativeThis, nativeName);
      name.Remove (0, name.Length);
      nameHandle = new System.IntPtr ((void*)nativeName);
      name.Insert (0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi (nameHandle));
      System.IntPtr freeHandle = new System.IntPtr ((void*)nativeName);
      System.Runtime.InteropServices.Marshal.FreeHGlobal (freeHandle);
    }

    /// <summary>
    /// The weight goes to Module1.aop unchanged; no range check is made here.
    /// </summary>
    public unsafe void AddFilterNumeratorWeight(double weight) {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aop (nativeThis, weight);
    }

    /// <summary>
    /// The weight is passed unchanged to Module1.aoq.
    /// </summary>
    public unsafe void AddFilterForwardNumeratorWeight(double weight) {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aoq (nativeThis, weight);
    }

    /// <summary>
    /// The weight is passed unchanged to Module1.aor.
    /// </summary>
    public unsafe void AddFilterDenominatorWeight(double weight) {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aor (nativeThis, weight);
    }

    /// <summary>
    /// Closes the definition opened by StartAddingFilter through Module1.aos.
    /// </summary>
    public unsafe void FinishAddingFilter() {
      global::vtkPExodusReader* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aos (nativeThis);
    }

    /// <summary>
    /// The name is copied to an unmanaged ANSI buffer, passed to Module1.aot and freed with
    /// FreeHGlobal after the call returns.
    /// </summary>
    public unsafe void RemoveFilter(string a_outputVariableName) {
      sbyte* nativeName;
      global::vtkPExodusReader* nativeThis;
      nint nameHandle;
      {
        System.IntPtr nameBuffer = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi (a_outputVariableName);
        nativeName = (sbyte*)nameBuffer.ToPointer ();
      }
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aoc ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aot (nativeThis, nativeName);
      a_outputVariableName.Remove (0, a_outputVariableName.Length);
      nameHandle = new System.IntPtr ((void*)nativeName);
      a_outputVariableName.Insert (0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi (nameHandle));
      System.IntPtr freeHandle = new System.IntPtr ((void*)nativeName);
      System.Runtime.InteropServices.Marshal.FreeHGlobal (freeHandle);
    }

    /// <summary>
    /// Passes false to the base constructor, then obtains a native object from Module1.aog and
    /// stores it with SetNativePointer.
    /// </summary>
    public unsafe vtkPExodusReader() : base(false) {
      bool something_to_fixup;
      something_to_fixup = false;
      try {
        nint nativePointer = new System.IntPtr ((void*)global::Module1.aog ());
        SetNativePointer (nativePointer);
        // The flag becomes true only after SetNativePointer returns. If aog or SetNativePointer
        // throws, the finally block runs base.Dispose(true) before the exception leaves the
        // constructor.
        something_to_fixup = true;
      } finally {
        if (!something_to_fixup) { 
          base.Dispose(true);
        }
      }
    }

    /// <summary>
    /// Hands the flag straight to the base constructor and creates no native object here.
    /// </summary>
    public vtkPExodusReader([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] 
    bool donothing) : base(donothing) {}

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast build their results through
    /// this constructor with false.
    /// </summary>
    public vtkPExodusReader(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] 
    bool bConst) : base(native, bConst) {}

    /// <summary>
    /// Adds no cleanup of its own: each branch forwards the same disposing value to the base.
    /// </summary>
    protected override void
    Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] 
    bool disposing) {
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
    
  }

}
