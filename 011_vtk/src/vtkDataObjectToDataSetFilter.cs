/*
 * Exposes a native filter that turns a generic data object into a dataset of a chosen kind,
 * through a managed wrapper class. Each public instance method first downcasts the native pointer
 * held in the inherited m_instance through Module1, throws ApplicationException when that cast
 * yields zero, and then forwards the call. String arguments travel as ANSI copies in unmanaged
 * memory, which a finally block frees, and string results come back through
 * Marshal.PtrToStringAnsi. Native object results are wrapped in new managed objects. The class
 * declares no fields of its own, so all configuration set through it lives on the native side.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Managed wrapper over the native filter. Apart from the constructors, Dispose and the static
/// SafeDownCast, every public member repeats one pattern: downcast m_instance, check it for zero,
/// make one Module1 call, and convert the result. The set and get members come in families for each
/// role (point, verts, lines, polys, strips, cell type, cell connectivity, dimensions, spacing and
/// origin). The first four roles pair the setters with getters; dimensions, spacing and origin have
/// setters only here.
/// </summary>
public class vtkDataObjectToDataSetFilter : vtkDataSetAlgorithm
{
  /// <summary>
  /// Returns the native class name as a managed string by asking the native object directly, so a
  /// subclass instance reports its own name rather than this wrapper's.
  /// </summary>
  public new string GetClassName() {
    IntPtr tempvtk;
    unsafe {
      // Every instance method starts with this checked downcast. It re-derives the typed native
      // pointer on each call instead of caching it. A zero result means the pointer held in
      // m_instance is not of this native class, and the exception stops the call before any native
      // method runs on a wrong type.
      global::vtkDataObjectToDataSetFilter *mytemp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(mytemp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The returned character pointer belongs to the native side and is not freed here; only a
      // managed copy leaves this method.
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetClassName((global::vtkObjectBase *)mytemp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    // PtrToStringAnsi copies the bytes up to the terminator into a new managed string. A zero
    // pointer gives null rather than an empty string.
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Asks the native object to create another native object of its own runtime class, then wraps
  /// that pointer. This works as a factory that keeps the subclass.
  /// </summary>
  public new vtkDataObjectToDataSetFilter NewInstance() {
    vtkDataObjectToDataSetFilter mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The native pointer returned here is not checked for zero before it is wrapped.
      global::vtkDataObjectToDataSetFilter *mytemp1 = Module1.vtkDataObjectToDataSetFilter_NewInstance(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    // A new managed wrapper is built on every call, passing false for bConst, so two calls never
    // give reference-equal objects.
    mytemp = new vtkDataObjectToDataSetFilter(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Static cast from any managed vtkObject wrapper to this wrapper type. It works on the native
  /// pointer rather than the managed type, so the result depends on what the native object really
  /// is. A null argument throws NullReferenceException when GetNativePointer is called on it.
  /// </summary>
  public static vtkDataObjectToDataSetFilter SafeDownCast(vtkObject o) {
    vtkDataObjectToDataSetFilter mytemp;
    IntPtr tempvtk;
    unsafe {
      // First step: confirm the pointer is a native vtkObject at all. Only this step throws on
      // failure.
      global::vtkObject *tempo = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *)o.GetNativePointer().ToPointer());
      if(tempo == (global::vtkObject *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Second step: narrow to this class. A zero result here is not checked, so an object of
      // another class yields a wrapper holding a zero pointer rather than an exception or null.
      global::vtkDataObjectToDataSetFilter *mytemp1 = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)tempo);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    // Always returns a new wrapper, even for the zero pointer from the step above; callers must
    // test the native pointer, not compare the result with null.
    mytemp = new vtkDataObjectToDataSetFilter(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Returns the filter's input as a plain vtkDataObject wrapper. The wrapper is fresh on each call
  /// and is built without a zero check, so a filter with no input still yields a non-null managed
  /// object.
  /// </summary>
  public new vtkDataObject GetInput() {
    vtkDataObject mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkDataObject *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetInput(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    // The static type is the base vtkDataObject whatever the input's real native class is. Use a
    // SafeDownCast on the result to reach a narrower wrapper.
    mytemp = new vtkDataObject(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Passes the integer dataset-type code to the native side unchanged. No range or validity check
  /// happens in managed code, so any int reaches the native setter. The named SetDataSetTypeTo...
  /// methods below choose the code without the caller spelling it out.
  /// </summary>
  public void SetDataSetType(int arg0) {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // No value comes back, so a caller cannot tell from this call whether the native side
      // accepted arg0.
      Module1.vtkDataObjectToDataSetFilter_SetDataSetType(sp, arg0);
    }
  }
  
  /// <summary>
  /// Preset setter: forwards to a dedicated native entry point instead of calling SetDataSetType
  /// with a literal code, so no type code appears in this file.
  /// </summary>
  public void SetDataSetTypeToPolyData() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The chosen kind decides which of the typed Get...Output accessors below matches the native
      // output.
      Module1.vtkDataObjectToDataSetFilter_SetDataSetTypeToPolyData(sp);
    }
  }
  
  /// <summary>
  /// Preset setter for the structured-points kind; pairs with GetStructuredPointsOutput.
  /// </summary>
  public void SetDataSetTypeToStructuredPoints() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkDataObjectToDataSetFilter_SetDataSetTypeToStructuredPoints(sp);
    }
  }
  
  /// <summary>
  /// Preset setter for the structured-grid kind; pairs with GetStructuredGridOutput.
  /// </summary>
  public void SetDataSetTypeToStructuredGrid() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkDataObjectToDataSetFilter_SetDataSetTypeToStructuredGrid(sp);
    }
  }
  
  /// <summary>
  /// Preset setter for the rectilinear-grid kind; pairs with GetRectilinearGridOutput.
  /// </summary>
  public void SetDataSetTypeToRectilinearGrid() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkDataObjectToDataSetFilter_SetDataSetTypeToRectilinearGrid(sp);
    }
  }
  
  /// <summary>
  /// Preset setter for the unstructured-grid kind; pairs with GetUnstructuredGridOutput.
  /// </summary>
  public void SetDataSetTypeToUnstructuredGrid() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkDataObjectToDataSetFilter_SetDataSetTypeToUnstructuredGrid(sp);
    }
  }
  
  /// <summary>
  /// Returns output port idx as a vtkDataSet wrapper. idx goes to the native call unchecked, so its
  /// range is whatever the native side accepts.
  /// </summary>
  public new vtkDataSet GetOutput(int idx) {
    vtkDataSet mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The _0 suffix picks the indexed native overload; GetOutput() with no argument uses the _1
      // entry point.
      global::vtkDataSet *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetOutput_0(sp, idx);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    mytemp = new vtkDataSet(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// No-argument form, forwarded to its own native entry point rather than calling the indexed
  /// overload with a literal port.
  /// </summary>
  public new vtkDataSet GetOutput() {
    vtkDataSet mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkDataSet *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetOutput_1(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    // As with the other accessors, the wrapper is new per call and a zero native pointer is not
    // filtered out.
    mytemp = new vtkDataSet(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Typed accessor: the native entry point returns a vtkPolyData pointer, which is wrapped as
  /// vtkPolyData. The managed code does not compare it with the dataset type set earlier, so the
  /// result reflects only what the native call returns, zero included.
  /// </summary>
  public vtkPolyData GetPolyDataOutput() {
    vtkPolyData mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Calling this when another dataset type has been chosen leaves the outcome to the native
      // accessor; no managed check comes between.
      global::vtkPolyData *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetPolyDataOutput(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    mytemp = new vtkPolyData(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Typed accessor for the structured-points output, built the same way as GetPolyDataOutput.
  /// </summary>
  public vtkStructuredPoints GetStructuredPointsOutput() {
    vtkStructuredPoints mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkStructuredPoints *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetStructuredPointsOutput(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    mytemp = new vtkStructuredPoints(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Typed accessor for the structured-grid output; the pointer is wrapped unchecked in a new
  /// vtkStructuredGrid.
  /// </summary>
  public vtkStructuredGrid GetStructuredGridOutput() {
    vtkStructuredGrid mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkStructuredGrid *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetStructuredGridOutput(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    mytemp = new vtkStructuredGrid(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Typed accessor for the unstructured-grid output; the pointer is wrapped unchecked in a new
  /// vtkUnstructuredGrid.
  /// </summary>
  public vtkUnstructuredGrid GetUnstructuredGridOutput() {
    vtkUnstructuredGrid mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkUnstructuredGrid *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetUnstructuredGridOutput(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    mytemp = new vtkUnstructuredGrid(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Typed accessor for the rectilinear-grid output; the pointer is wrapped unchecked in a new
  /// vtkRectilinearGrid.
  /// </summary>
  public vtkRectilinearGrid GetRectilinearGridOutput() {
    vtkRectilinearGrid mytemp;
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkRectilinearGrid *mytemp1 = Module1.vtkDataObjectToDataSetFilter_GetRectilinearGridOutput(sp);
      tempvtk = new IntPtr((void *)mytemp1);
    }
    mytemp = new vtkRectilinearGrid(tempvtk, false);
    return mytemp;
  }
  
  /// <summary>
  /// Binds point coordinate comp to component arrayComp of the array named arrayName. For example,
  /// SetPointComponent(0, "coords", 2) sends 0, a pointer to a seven-byte ANSI buffer ("coords"
  /// plus its terminator) and 2. The buffer lives only for this call.
  /// </summary>
  public unsafe void SetPointComponent(int comp, string arrayName, int arrayComp) {
    // Starts as null so the finally block can run even if allocation fails before a pointer is
    // stored.
    sbyte *ch_arrayName = null;
    try {
      // Copies the managed string into newly allocated unmanaged ANSI memory. Characters outside
      // the ANSI code page are converted lossily, so the native side may see a different name.
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        // The downcast sits inside the try, so the exception on a failed cast still reaches the
        // finally and the buffer is released.
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The _0 entry point is the short native overload; the six-argument method below uses _1.
        Module1.vtkDataObjectToDataSetFilter_SetPointComponent_0(sp, comp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the unmanaged copy whether the native call returned or threw. If nothing was
      // allocated the pointer is zero, and FreeHGlobal does nothing for a zero handle.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Long form of SetPointComponent. It also forwards a min and max range and a normalize flag as
  /// plain ints, unchecked. The string goes through the same allocate, call and free steps as the
  /// short form.
  /// </summary>
  public unsafe void SetPointComponent(int comp, string arrayName, int arrayComp, int min, int max, int normalize) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // min, max and normalize are passed through as given; nothing here checks that min does
        // not exceed max or that normalize is 0 or 1.
        Module1.vtkDataObjectToDataSetFilter_SetPointComponent_1(sp, comp, ch_arrayName, arrayComp, min, max, normalize);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path, as in the short overload.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Reads back the array name stored for coordinate comp. A native zero pointer becomes null, so
  /// callers should expect null for a component that has never been set.
  /// </summary>
  public string GetPointComponentArrayName(int comp) {
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The native string is copied, not freed; its lifetime stays with the native filter.
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetPointComponentArrayName(sp, comp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Reads back the array component number for coordinate comp, as stored by SetPointComponent.
  /// </summary>
  public int GetPointComponentArrayComponent(int comp) {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetPointComponentArrayComponent(sp, comp);
    }
  }
  
  /// <summary>
  /// Reads back the minimum of the range for coordinate comp; this is the value passed as min to
  /// the six-argument SetPointComponent.
  /// </summary>
  public int GetPointComponentMinRange(int comp) {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetPointComponentMinRange(sp, comp);
    }
  }
  
  /// <summary>
  /// Reads back the maximum of the range for coordinate comp, matching the max argument of the long
  /// setter.
  /// </summary>
  public int GetPointComponentMaxRange(int comp) {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetPointComponentMaxRange(sp, comp);
    }
  }
  
  /// <summary>
  /// Reads back the normalize flag for coordinate comp. The method name is spelled as in the native
  /// entry point it calls, so renaming it here alone would break callers, not the binding.
  /// </summary>
  public int GetPointComponentNormailzeFlag(int comp) {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetPointComponentNormailzeFlag(sp, comp);
    }
  }
  
  /// <summary>
  /// Names the array and component that supply the verts role, without a range. It follows the same
  /// allocate, call and free steps as SetPointComponent.
  /// </summary>
  public unsafe void SetVertsComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        // A failed downcast throws from inside the try; the finally still frees the ANSI copy.
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload (_0); the range-taking form calls _1.
        Module1.vtkDataObjectToDataSetFilter_SetVertsComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Releases the unmanaged copy on success and on exception alike.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Verts setter with an explicit min and max range, both forwarded unchecked.
  /// </summary>
  public unsafe void SetVertsComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // The range arguments travel as plain ints; whatever they mean is decided on the native
        // side.
        Module1.vtkDataObjectToDataSetFilter_SetVertsComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the ANSI buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Returns the verts array name as a managed copy, or null when the native side returns a zero
  /// pointer.
  /// </summary>
  public string GetVertsComponentArrayName() {
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetVertsComponentArrayName(sp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Returns the verts component index, as set by either SetVertsComponent overload.
  /// </summary>
  public int GetVertsComponentArrayComponent() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetVertsComponentArrayComponent(sp);
    }
  }
  
  /// <summary>
  /// Returns the verts range minimum held on the native side.
  /// </summary>
  public int GetVertsComponentMinRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetVertsComponentMinRange(sp);
    }
  }
  
  /// <summary>
  /// Returns the verts range maximum held on the native side.
  /// </summary>
  public int GetVertsComponentMaxRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetVertsComponentMaxRange(sp);
    }
  }
  
  /// <summary>
  /// Lines role setter without a range; string handling matches the verts setter.
  /// </summary>
  public unsafe void SetLinesComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for lines.
        Module1.vtkDataObjectToDataSetFilter_SetLinesComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the marshalled name even when the downcast or native call throws.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Lines setter with a min and max range forwarded as given.
  /// </summary>
  public unsafe void SetLinesComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload (_1) for lines.
        Module1.vtkDataObjectToDataSetFilter_SetLinesComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Returns the lines array name; a zero native pointer comes back as null.
  /// </summary>
  public string GetLinesComponentArrayName() {
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetLinesComponentArrayName(sp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Returns the lines component index.
  /// </summary>
  public int GetLinesComponentArrayComponent() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetLinesComponentArrayComponent(sp);
    }
  }
  
  /// <summary>
  /// Returns the stored lines range minimum.
  /// </summary>
  public int GetLinesComponentMinRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetLinesComponentMinRange(sp);
    }
  }
  
  /// <summary>
  /// Returns the stored lines range maximum.
  /// </summary>
  public int GetLinesComponentMaxRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetLinesComponentMaxRange(sp);
    }
  }
  
  /// <summary>
  /// Polys role setter without a range. It uses the same unmanaged ANSI copy whose lifetime covers
  /// only this call.
  /// </summary>
  public unsafe void SetPolysComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for polys.
        Module1.vtkDataObjectToDataSetFilter_SetPolysComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the polys name buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Polys setter with a min and max range, forwarded unchecked.
  /// </summary>
  public unsafe void SetPolysComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload for polys.
        Module1.vtkDataObjectToDataSetFilter_SetPolysComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Returns the polys array name, or null for a zero native pointer.
  /// </summary>
  public string GetPolysComponentArrayName() {
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetPolysComponentArrayName(sp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Returns the polys component index.
  /// </summary>
  public int GetPolysComponentArrayComponent() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetPolysComponentArrayComponent(sp);
    }
  }
  
  /// <summary>
  /// Returns the polys range minimum.
  /// </summary>
  public int GetPolysComponentMinRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetPolysComponentMinRange(sp);
    }
  }
  
  /// <summary>
  /// Returns the polys range maximum.
  /// </summary>
  public int GetPolysComponentMaxRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetPolysComponentMaxRange(sp);
    }
  }
  
  /// <summary>
  /// Strips role setter without a range, with the same marshalling steps as the other role setters.
  /// </summary>
  public unsafe void SetStripsComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for strips.
        Module1.vtkDataObjectToDataSetFilter_SetStripsComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the strips name buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Strips setter with a min and max range forwarded as given.
  /// </summary>
  public unsafe void SetStripsComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload for strips.
        Module1.vtkDataObjectToDataSetFilter_SetStripsComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Returns the strips array name, or null for a zero native pointer.
  /// </summary>
  public string GetStripsComponentArrayName() {
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetStripsComponentArrayName(sp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Returns the strips component index.
  /// </summary>
  public int GetStripsComponentArrayComponent() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetStripsComponentArrayComponent(sp);
    }
  }
  
  /// <summary>
  /// Returns the strips range minimum.
  /// </summary>
  public int GetStripsComponentMinRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetStripsComponentMinRange(sp);
    }
  }
  
  /// <summary>
  /// Returns the strips range maximum.
  /// </summary>
  public int GetStripsComponentMaxRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetStripsComponentMaxRange(sp);
    }
  }
  
  /// <summary>
  /// Names the array and component for the cell type role, without a range. It is marshalled the
  /// same way as the other role setters.
  /// </summary>
  public unsafe void SetCellTypeComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for cell type.
        Module1.vtkDataObjectToDataSetFilter_SetCellTypeComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the cell type name buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Cell type setter with a min and max range, forwarded unchecked.
  /// </summary>
  public unsafe void SetCellTypeComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload for cell type.
        Module1.vtkDataObjectToDataSetFilter_SetCellTypeComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Returns the cell type array name, or null for a zero native pointer.
  /// </summary>
  public string GetCellTypeComponentArrayName() {
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetCellTypeComponentArrayName(sp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Returns the cell type component index.
  /// </summary>
  public int GetCellTypeComponentArrayComponent() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetCellTypeComponentArrayComponent(sp);
    }
  }
  
  /// <summary>
  /// Returns the cell type range minimum.
  /// </summary>
  public int GetCellTypeComponentMinRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetCellTypeComponentMinRange(sp);
    }
  }
  
  /// <summary>
  /// Returns the cell type range maximum.
  /// </summary>
  public int GetCellTypeComponentMaxRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetCellTypeComponentMaxRange(sp);
    }
  }
  
  /// <summary>
  /// Names the array and component for the cell connectivity role, without a range.
  /// </summary>
  public unsafe void SetCellConnectivityComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for cell connectivity.
        Module1.vtkDataObjectToDataSetFilter_SetCellConnectivityComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the connectivity name buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Cell connectivity setter with a min and max range forwarded as given.
  /// </summary>
  public unsafe void SetCellConnectivityComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload for cell connectivity.
        Module1.vtkDataObjectToDataSetFilter_SetCellConnectivityComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Returns the connectivity array name, or null for a zero native pointer.
  /// </summary>
  public string GetCellConnectivityComponentArrayName() {
    IntPtr tempvtk;
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte *ctemp = Module1.vtkDataObjectToDataSetFilter_GetCellConnectivityComponentArrayName(sp);
      tempvtk = new IntPtr((void *)ctemp);
    }
    return Marshal.PtrToStringAnsi(tempvtk);
  }
  
  /// <summary>
  /// Returns the connectivity component index.
  /// </summary>
  public int GetCellConnectivityComponentArrayComponent() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetCellConnectivityComponentArrayComponent(sp);
    }
  }
  
  /// <summary>
  /// Returns the connectivity range minimum.
  /// </summary>
  public int GetCellConnectivityComponentMinRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetCellConnectivityComponentMinRange(sp);
    }
  }
  
  /// <summary>
  /// Returns the connectivity range maximum.
  /// </summary>
  public int GetCellConnectivityComponentMaxRange() {
    unsafe {
      global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
      if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      return Module1.vtkDataObjectToDataSetFilter_GetCellConnectivityComponentMaxRange(sp);
    }
  }
  
  /// <summary>
  /// Names the array and component for the dimensions role. There is no matching getter in this
  /// wrapper, so the value can only be written from managed code.
  /// </summary>
  public unsafe void SetDimensionsComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for dimensions.
        Module1.vtkDataObjectToDataSetFilter_SetDimensionsComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the dimensions name buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Dimensions setter with a min and max range, forwarded unchecked.
  /// </summary>
  public unsafe void SetDimensionsComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload for dimensions.
        Module1.vtkDataObjectToDataSetFilter_SetDimensionsComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Names the array and component for the spacing role; it is write-only here, like dimensions.
  /// </summary>
  public unsafe void SetSpacingComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for spacing.
        Module1.vtkDataObjectToDataSetFilter_SetSpacingComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the spacing name buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Spacing setter with a min and max range forwarded as given.
  /// </summary>
  public unsafe void SetSpacingComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload for spacing.
        Module1.vtkDataObjectToDataSetFilter_SetSpacingComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Names the array and component for the origin role; it is write-only from this wrapper.
  /// </summary>
  public unsafe void SetOriginComponent(string arrayName, int arrayComp) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Short native overload for origin.
        Module1.vtkDataObjectToDataSetFilter_SetOriginComponent_0(sp, ch_arrayName, arrayComp);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the origin name buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Origin setter with a min and max range, forwarded unchecked.
  /// </summary>
  public unsafe void SetOriginComponent(string arrayName, int arrayComp, int min, int max) {
    sbyte *ch_arrayName = null;
    try {
      IntPtr tempcharptr = Marshal.StringToHGlobalAnsi(arrayName);
      unsafe {
        ch_arrayName = (sbyte *)tempcharptr.ToPointer();
      }
      unsafe {
        global::vtkDataObjectToDataSetFilter *sp = Module1.vtkDataObjectToDataSetFilter_SafeDownCast((global::vtkObjectBase *)m_instance.ToPointer());
        if(sp == (global::vtkDataObjectToDataSetFilter *)0) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Range-taking native overload for origin.
        Module1.vtkDataObjectToDataSetFilter_SetOriginComponent_1(sp, ch_arrayName, arrayComp, min, max);
      }
      arrayName.Remove(0, arrayName.Length);
      unsafe {
        IntPtr temp_ch_arrayName = new IntPtr((void *)ch_arrayName);
        arrayName.Insert(0, Marshal.PtrToStringAnsi(temp_ch_arrayName));
      }
    } finally {
      // Frees the buffer on every exit path.
      unsafe {
        IntPtr _ch_arrayName = new IntPtr((void *)ch_arrayName);
        Marshal.FreeHGlobal(_ch_arrayName);
      }
    }
  }
  
  /// <summary>
  /// Creates a new native filter and attaches it. base(false) is passed so the base constructor
  /// does not set up a native object of its own before this one is stored.
  /// </summary>
  public vtkDataObjectToDataSetFilter()
    : base(false) {
    // Set only after SetNativePointer returns. The finally block reads it to tell success from an
    // exception thrown mid-construction.
    bool createdLocal = false;
    try {
      unsafe {
        // Creation and attachment happen in one step, so no exception can come between allocating
        // the native object and handing its pointer to the wrapper.
        IntPtr local = new IntPtr((void *)Module1.vtkDataObjectToDataSetFilter_New());
        SetNativePointer(local);
      }
      createdLocal = true;
    } finally {
      // On failure Dispose(true) runs before the exception leaves the constructor, so a half-built
      // wrapper does not wait for finalization to release what it holds.
      if(createdLocal == false) {
        Dispose(true);
      }
    }
  }
  
  /// <summary>
  /// Passes the flag straight to the base constructor and creates nothing native here. The U1
  /// marshalling attribute fixes the bool's native size at one byte.
  /// </summary>
  public vtkDataObjectToDataSetFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing)
    {
  }
  
  /// <summary>
  /// Wraps an existing native pointer without creating or downcasting anything. The accessors above
  /// build their results through this constructor, passing false for bConst.
  /// </summary>
  public vtkDataObjectToDataSetFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  
  private void _vtkDataObjectToDataSetFilter_ForceLibraryLink () {
  }
  /// <summary>
  /// Adds no cleanup of its own in either branch and hands the disposing flag to the base class
  /// unchanged. The empty try with a finally keeps the base call in place for any cleanup later
  /// added to the try.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    // The disposing branch is reached from explicit disposal, including the failure path of the
    // default constructor.
    if(disposing) {
      try {
      } finally {
        base.Dispose(true);
      }
    } else {
      // This branch passes false so the base class can tell a finalizer-driven release from an
      // explicit one.
      base.Dispose(false);
    }
  }
}

}
