/*
 * Wraps a native table so managed code can count, read, write, insert and remove rows, look up,
 * add and remove columns by index or name, and fetch a table from an information vector. Instance
 * methods unwrap swigCPtr through vtkTable_SWIG_0 and pass ints, array pointers and strings to
 * native entry points. The two name-based column methods copy the managed string into unmanaged
 * memory for the length of the call only.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public unsafe partial class vtkTable : vtkDataObject {
    public string GetClassName() {
      IntPtr cPtr = vtkTable_GetClassName_313(vtkTable_SWIG_0(swigCPtr));
      return Marshal.PtrToStringAnsi(cPtr);
    }

    public vtkTable NewInstance() {
      IntPtr cPtr = vtkTable_NewInstance_314(vtkTable_SWIG_0(swigCPtr));
      return new vtkTable(cPtr, false);
    }

    public static new vtkTable SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkTable_SafeDownCast_315(vtkObject.getCPtr(o));
      return new vtkTable(cPtr, false);
    }

    public void Dump(uint colWidth) {
      vtkTable_Dump_316(vtkTable_SWIG_0(swigCPtr), colWidth);
    }

    public int GetNumberOfRows() {
      return vtkTable_GetNumberOfRows_317(vtkTable_SWIG_0(swigCPtr));
    }

    /// <summary>
    /// This overload hands the caller's values array to the native call. The one-argument overload
    /// instead returns a wrapper around the pointer the native side gives back.
    /// </summary>
    public void GetRow(int row, vtkVariantArray values) {
      vtkTable_GetRow_318(vtkTable_SWIG_0(swigCPtr), row, vtkVariantArray.getCPtr(values));
    }

    public vtkVariantArray GetRow(int row) {
      IntPtr cPtr = vtkTable_GetRow_319(vtkTable_SWIG_0(swigCPtr), row);
      return new vtkVariantArray(cPtr, false);
    }

    public void SetRow(int row, vtkVariantArray values) {
      vtkTable_SetRow_320(vtkTable_SWIG_0(swigCPtr), row, vtkVariantArray.getCPtr(values));
    }

    public int InsertNextBlankRow() {
      return vtkTable_InsertNextBlankRow_321(vtkTable_SWIG_0(swigCPtr));
    }

    public int InsertNextRow(vtkVariantArray arr) {
      return vtkTable_InsertNextRow_322(vtkTable_SWIG_0(swigCPtr), vtkVariantArray.getCPtr(arr));
    }

    public void RemoveRow(int row) {
      vtkTable_RemoveRow_323(vtkTable_SWIG_0(swigCPtr), row);
    }

    public int GetNumberOfColumns() {
      return vtkTable_GetNumberOfColumns_324(vtkTable_SWIG_0(swigCPtr));
    }

    public string GetColumnName(int col) {
      IntPtr cPtr = vtkTable_GetColumnName_325(vtkTable_SWIG_0(swigCPtr), col);
      return Marshal.PtrToStringAnsi(cPtr);
    }

    public vtkAbstractArray GetColumnByName(string name) {
      unsafe
      {
        // StringToHGlobalAnsi makes an unmanaged ANSI copy of name. That copy is freed right after
        // the native call, so the native side must not keep this pointer once the call returns.
        var name_ptr = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
        var tempptr_0 = vtkTable_GetColumnByName_326(vtkTable_SWIG_0(swigCPtr), (sbyte*)name_ptr.ToPointer());
        System.Runtime.InteropServices.Marshal.FreeHGlobal(name_ptr);
        // The native call returns a raw pointer, so it is turned into an IntPtr before being
        // wrapped as a vtkAbstractArray.
        var SWIG_IntPtr_0 = new IntPtr(tempptr_0);
        return new vtkAbstractArray(SWIG_IntPtr_0, false);
      }
    }

    public vtkAbstractArray GetColumn(int col) {
      IntPtr cPtr = vtkTable_GetColumn_327(vtkTable_SWIG_0(swigCPtr), col);
      return new vtkAbstractArray(cPtr, false);
    }

    public void AddColumn(vtkAbstractArray arr) {
      vtkTable_AddColumn_328(vtkTable_SWIG_0(swigCPtr), vtkAbstractArray.getCPtr(arr));
    }

    public void RemoveColumnByName(string name) {
      unsafe
      {
        // The same copy-call-free sequence as in GetColumnByName applies here, so the name buffer
        // lives only for the duration of the native call.
        var name_ptr = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
        vtkTable_RemoveColumnByName_329(vtkTable_SWIG_0(swigCPtr), (sbyte*)name_ptr.ToPointer());
        System.Runtime.InteropServices.Marshal.FreeHGlobal(name_ptr);
      }
    }

    public void RemoveColumn(int col) {
      vtkTable_RemoveColumn_330(vtkTable_SWIG_0(swigCPtr), col);
    }

    /// <summary>
    /// The method is static, so it needs no table instance: it takes the information vector v and
    /// the index i and wraps the returned pointer as a table.
    /// </summary>
    public static vtkTable GetData(vtkInformationVector v, int i) {
      IntPtr cPtr = vtkTable_GetData_331(vtkInformationVector.getCPtr(v), i);
      return new vtkTable(cPtr, false);
    }

    public unsafe vtkTable() : base(false) {
      var SWIG_maybeTakeOwnershipFlag_0 = false;
      try {
        var tempptr_0 = vtkTable_SWIG_1();
        var SWIG_setCPtr_0 = new IntPtr(tempptr_0);
        SetNativePointer(SWIG_setCPtr_0);
        SWIG_maybeTakeOwnershipFlag_0 = true;
      }
      finally {
        if (!SWIG_maybeTakeOwnershipFlag_0) {
          Dispose(true);
        }
      }
    }

    public vtkTable(bool donothing) : base(donothing) {
    }

    public vtkTable(IntPtr native, bool bConst) : base(native, bConst) {
    }

    private void SWIG_csharp_setup_cpp_callbacks() {
    }

    protected override void Dispose(bool SWIG_disposing) {
      if (SWIG_disposing) {
        try {
          // The callback hook is empty here, and base.Dispose(true) sits in finally so that it
          // still runs if that call throws.
          SWIG_csharp_setup_cpp_callbacks();
        } finally {
          base.Dispose(true);
        }
      }
      else {
        base.Dispose(false);
      }
    }

  }

}
