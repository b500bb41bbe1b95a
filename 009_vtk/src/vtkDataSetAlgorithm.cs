/*
 * Wraps a native data-set algorithm object, reached through the vtkFilteringCS.so library, as a C#
 * class. Each method takes this object's native pointer from GetCppThis, passes it with any
 * arguments to its own extern entry point, and wraps any returned address in a new managed object
 * built with bConst set to false. The default constructor creates the native object before
 * registering it with SetNativePointer, while the other two constructors hand their arguments
 * straight to the base class. The class declares no fields of its own, so inputs and outputs live
 * only on the native side.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk {
  public class vtkDataSetAlgorithm:vtkAlgorithm {
    /// <summary>
    /// Each extern binds one exported function, and SuppressUnmanagedCodeSecurity skips the
    /// runtime's permission stack walk on every call. The numeric suffixes keep apart the entry
    /// points behind the C# overloads below, because each export needs its own name.
    /// </summary>
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* NewvtkDataSetAlgorithm(); 
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmSafeDownCast(sbyte* native);     
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetClassName(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetOutput(sbyte* cppReference);
    /// <summary>
    /// Same as GetOutput but also takes an int that GetOutput(int) passes through unchanged.
    /// </summary>
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetOutput1(sbyte* cppReference, int arg0);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetInput(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetPolyDataOutput(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetStructuredPointsOutput(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetImageDataOutput(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetStructuredGridOutput(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetUnstructuredGridOutput(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmGetRectilinearGridOutput(sbyte* cppReference);
    /// <summary>
    /// This and the next three back the four SetInput overloads: two take an index plus a pointer,
    /// two take only a pointer.
    /// </summary>
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmSetInput(sbyte* cppReference, int arg0, sbyte* arg1);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmSetInput1(sbyte* cppReference, sbyte* arg0);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmSetInput2(sbyte* cppReference, int arg0, sbyte* arg1);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmSetInput3(sbyte* cppReference, sbyte* arg0);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmAddInput(sbyte* cppReference, int arg0, sbyte* arg1);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmAddInput1(sbyte* cppReference, int arg0, sbyte* arg1);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmAddInput2(sbyte* cppReference, sbyte* arg0);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern void vtkDataSetAlgorithmAddInput3(sbyte* cppReference, sbyte* arg0);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkDataSetAlgorithmNewInstance(sbyte* cppReference);
    /// <summary>
    /// Calls base(false) and then creates the native object itself.
    /// </summary>
    public unsafe vtkDataSetAlgorithm() : base(false) {
      // Set only after SetNativePointer returns, so it shows whether the wrapper holds a native
      // object.
      bool nativeHasBeenSet = false;
      try {
        IntPtr native = new IntPtr(NewvtkDataSetAlgorithm());
        SetNativePointer(native);
        nativeHasBeenSet = true;
      } finally {
         // If NewvtkDataSetAlgorithm or SetNativePointer threw, the partly built wrapper is
         // disposed here before the exception leaves the constructor.
         if (nativeHasBeenSet == false) {
            base.Dispose(true);
         }
      }
    }
    /// <summary>
    /// The flag goes straight to the base constructor; no native object is created here.
    /// </summary>
    public vtkDataSetAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing) :base(donothing){}
    /// <summary>
    /// Wraps an existing native address instead of creating one.
    /// </summary>
    public vtkDataSetAlgorithm(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
    public unsafe string GetClassName() {
      sbyte* cppReturn = vtkDataSetAlgorithmGetClassName(((vtkObjectBase)this).GetCppThis());
      // A null result gives an empty string, so PtrToStringAnsi is never handed a null address.
      if ( cppReturn == null ) 
         return string.Empty;
      // Copies the native ANSI string into a new managed string.
      return Marshal.PtrToStringAnsi(new IntPtr(cppReturn));
    }

    public unsafe vtkDataSetAlgorithm NewInstance() {
      sbyte* temp0 = vtkDataSetAlgorithmNewInstance(((vtkObjectBase)this).GetCppThis());
      // The returned address is wrapped as is; no null test is made here.
      vtkDataSetAlgorithm ret = new vtkDataSetAlgorithm(new IntPtr(temp0), false);
       return ret;
    }

    /// <summary>
    /// Declared with new, so it hides the base SafeDownCast; only the pointer taken from o reaches
    /// the native cast.
    /// </summary>
    public static new unsafe vtkDataSetAlgorithm SafeDownCast(vtkObject o) {
      sbyte* temp0 = vtkDataSetAlgorithmSafeDownCast(((vtkObjectBase)o).GetCppThis());
      vtkDataSetAlgorithm ret = new vtkDataSetAlgorithm(new IntPtr(temp0), false);
       return ret;
    }


    /// <summary>
    /// Calls the no-argument export; GetOutput(int) below uses the separate GetOutput1 export.
    /// </summary>
    public unsafe vtkDataSet GetOutput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetOutput(((vtkObjectBase)this).GetCppThis());
      vtkDataSet ret = new vtkDataSet(new IntPtr(temp0), false);
       return ret;
    }

    public unsafe vtkDataSet GetOutput(int arg0) {
      sbyte* temp0 = vtkDataSetAlgorithmGetOutput1(((vtkObjectBase)this).GetCppThis(), arg0);
      vtkDataSet ret = new vtkDataSet(new IntPtr(temp0), false);
       return ret;
    }

    /// <summary>
    /// The input is wrapped as a vtkDataObject, not a vtkDataSet.
    /// </summary>
    public unsafe vtkDataObject GetInput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetInput(((vtkObjectBase)this).GetCppThis());
      vtkDataObject ret = new vtkDataObject(new IntPtr(temp0), false);
       return ret;
    }

    /// <summary>
    /// Each typed output getter calls its own export and picks the wrapper type here; the managed
    /// side does not check the native object's actual type.
    /// </summary>
    public unsafe vtkPolyData GetPolyDataOutput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetPolyDataOutput(((vtkObjectBase)this).GetCppThis());
      vtkPolyData ret = new vtkPolyData(new IntPtr(temp0), false);
       return ret;
    }

    public unsafe vtkStructuredPoints GetStructuredPointsOutput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetStructuredPointsOutput(((vtkObjectBase)this).GetCppThis());
      vtkStructuredPoints ret = new vtkStructuredPoints(new IntPtr(temp0), false);
       return ret;
    }

    public unsafe vtkImageData GetImageDataOutput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetImageDataOutput(((vtkObjectBase)this).GetCppThis());
      vtkImageData ret = new vtkImageData(new IntPtr(temp0), false);
       return ret;
    }

    public unsafe vtkStructuredGrid GetStructuredGridOutput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetStructuredGridOutput(((vtkObjectBase)this).GetCppThis());
      vtkStructuredGrid ret = new vtkStructuredGrid(new IntPtr(temp0), false);
       return ret;
    }

    public unsafe vtkUnstructuredGrid GetUnstructuredGridOutput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetUnstructuredGridOutput(((vtkObjectBase)this).GetCppThis());
      vtkUnstructuredGrid ret = new vtkUnstructuredGrid(new IntPtr(temp0), false);
       return ret;
    }

    public unsafe vtkRectilinearGrid GetRectilinearGridOutput() {
      sbyte* temp0 = vtkDataSetAlgorithmGetRectilinearGridOutput(((vtkObjectBase)this).GetCppThis());
      vtkRectilinearGrid ret = new vtkRectilinearGrid(new IntPtr(temp0), false);
       return ret;
    }

    /// <summary>
    /// Index plus vtkDataSet overload, sent to the unsuffixed SetInput export.
    /// </summary>
    public unsafe void SetInput(int arg0, vtkDataSet arg1) {
      vtkDataSetAlgorithmSetInput(((vtkObjectBase)this).GetCppThis(), arg0,  (((vtkObjectBase)arg1).GetCppThis()));
    }

    /// <summary>
    /// Without an index, the vtkDataSet overload goes to SetInput1.
    /// </summary>
    public unsafe void SetInput(vtkDataSet arg0) {
      vtkDataSetAlgorithmSetInput1(((vtkObjectBase)this).GetCppThis(),  (((vtkObjectBase)arg0).GetCppThis()));
    }

    /// <summary>
    /// The vtkDataObject versions use SetInput2 and SetInput3; which one runs is chosen from the
    /// static argument type at compile time.
    /// </summary>
    public unsafe void SetInput(int arg0, vtkDataObject arg1) {
      vtkDataSetAlgorithmSetInput2(((vtkObjectBase)this).GetCppThis(), arg0,  (((vtkObjectBase)arg1).GetCppThis()));
    }

    public unsafe void SetInput(vtkDataObject arg0) {
      vtkDataSetAlgorithmSetInput3(((vtkObjectBase)this).GetCppThis(),  (((vtkObjectBase)arg0).GetCppThis()));
    }

    /// <summary>
    /// The AddInput overloads follow the same pattern: an index plus vtkDataObject or vtkDataSet,
    /// or a pointer alone, each with its own export.
    /// </summary>
    public unsafe void AddInput(int arg0, vtkDataObject arg1) {
      vtkDataSetAlgorithmAddInput(((vtkObjectBase)this).GetCppThis(), arg0,  (((vtkObjectBase)arg1).GetCppThis()));
    }

    public unsafe void AddInput(int arg0, vtkDataSet arg1) {
      vtkDataSetAlgorithmAddInput1(((vtkObjectBase)this).GetCppThis(), arg0,  (((vtkObjectBase)arg1).GetCppThis()));
    }

    public unsafe void AddInput(vtkDataSet arg0) {
      vtkDataSetAlgorithmAddInput2(((vtkObjectBase)this).GetCppThis(),  (((vtkObjectBase)arg0).GetCppThis()));
    }

    public unsafe void AddInput(vtkDataObject arg0) {
      vtkDataSetAlgorithmAddInput3(((vtkObjectBase)this).GetCppThis(),  (((vtkObjectBase)arg0).GetCppThis()));
    }

    /// <summary>
    /// Has an empty body; Dispose calls it before handing cleanup to the base class.
    /// </summary>
    private void CollectRepresentation() {
    }
    /// <summary>
    /// For explicit cleanup.  Clients should always call this method
    /// when finished with the object.  In languages that support a
    /// native dispose function (such as C# and Java) this method
    /// is called by the native delete function.  In languages like
    /// python where there is no native dispose you must always
    /// call this method explicitly.
    /// </summary>
    override
    protected void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The disposing path wraps CollectRepresentation in try so that base.Dispose(true) still
      // runs if it throws.
      if (disposing) {
        try {
          CollectRepresentation();
        }
        finally {
          base.Dispose(true);
        }
      } else  {
        // When disposing is false, only the base cleanup runs and CollectRepresentation is
        // skipped.
        base.Dispose (false);
      }
    }
  }
}
