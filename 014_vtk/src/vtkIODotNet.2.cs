/*
 * Managed wrappers for seven native VTK input/output classes: MINC image attributes, MINC image
 * reader and writer, a multi-block PLOT3D reader, an OBJ reader, an OpenFOAM reader and a PDB
 * reader. Each wrapper keeps its native pointer in its base class. Each wrapper method calls a
 * static entry point on a matching ...CSharp class and passes the wrapper cast to vtkObjectBase.
 * Strings cross the boundary as ANSI text: input strings are copied into unmanaged memory for one
 * call, and returned strings are copied out of native memory. A wrapper gets its native object in
 * one of two ways: the parameterless constructor calls a native factory, or the (IntPtr, bool)
 * constructor adopts a pointer that native code returned, as NewInstance and SafeDownCast do.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps a native MINC attributes object; it adds no members of its own beyond the common wrapper
  /// set.
  /// </summary>
  public class vtkMINCImageAttributes : vtkObject {
    
    /// <summary>
    /// Copies the type name the native object reports from its ANSI char pointer into a managed
    /// string; a zero pointer becomes null.
    /// </summary>
    public string GetClassName() {
      IntPtr dPtr = vtkMINCImageAttributesCSharp.vtkMINCImageAttributes_GetClassName_13((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    /// <summary>
    /// Asks the native object for a fresh object of the same kind and wraps the pointer with bConst
    /// false. Because the method is declared with new, a call through a vtkObject reference binds
    /// to the base version instead.
    /// </summary>
    public new vtkMINCImageAttributes NewInstance() {
      IntPtr cPtr = vtkMINCImageAttributesCSharp.vtkMINCImageAttributesNewInstance_14((vtkObjectBase)this);
      vtkMINCImageAttributes ret = new vtkMINCImageAttributes(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Throws NullReferenceException before any native call if o is null. Each call builds a new
    /// managed wrapper, so two casts of the same object give two distinct wrapper instances.
    /// </summary>
    public static new vtkMINCImageAttributes SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkMINCImageAttributesCSharp.vtkMINCImageAttributesSafeDownCast_15(o.GetNativePointer());
      vtkMINCImageAttributes ret = new vtkMINCImageAttributes(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Passes false to the base constructor, then creates the native object through the factory and
    /// stores its pointer.
    /// </summary>
    public vtkMINCImageAttributes() : base(false) {
      bool succeeded = false;
      try {
        IntPtr newPointer = vtkMINCImageAttributesCSharp.vtkMINCImageAttributes_8();
        SetNativePointer(newPointer);
        succeeded = true;
}
      finally {
        // The finally block runs even when an exception is thrown. Without the succeeded flag it
        // could not tell a normal exit from a failure in the factory call or SetNativePointer. On
        // failure the wrapper is disposed at once, and the exception still reaches the caller.
        if (!succeeded) {
          base.Dispose(true);
        }
      }
    }
    
    /// <summary>
    /// Forwards the flag unchanged to the base constructor. Unlike the parameterless constructor,
    /// it calls no native factory.
    /// </summary>
    public vtkMINCImageAttributes(bool donothing) : base(donothing) {
    }
    
    /// <summary>
    /// Adopts an existing native pointer instead of creating one.
    /// </summary>
    public vtkMINCImageAttributes(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    private void InstallCustomShutdown() {
    }
    
    /// <summary>
    /// Both branches pass the same disposing value to the base class, so the override adds no
    /// cleanup of its own.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if (disposing) {
        base.Dispose(true);
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps the native MINC image reader with the same construction and disposal pattern, on top of
  /// vtkImageReader2.
  /// </summary>
  public class vtkMINCImageReader : vtkImageReader2 {
    
    public string GetClassName() {
      IntPtr dPtr = vtkMINCImageReaderCSharp.vtkMINCImageReader_GetClassName_16((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    public new vtkMINCImageReader NewInstance() {
      IntPtr cPtr = vtkMINCImageReaderCSharp.vtkMINCImageReaderNewInstance_17((vtkObjectBase)this);
      vtkMINCImageReader ret = new vtkMINCImageReader(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Like the other downcasts, it reads o's native pointer first, so o must not be null.
    /// </summary>
    public static new vtkMINCImageReader SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkMINCImageReaderCSharp.vtkMINCImageReaderSafeDownCast_18(o.GetNativePointer());
      vtkMINCImageReader ret = new vtkMINCImageReader(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Creates the native reader. If creation fails, the partly built wrapper is disposed before
    /// the exception propagates.
    /// </summary>
    public vtkMINCImageReader() : base(false) {
      bool succeeded = false;
      try {
        IntPtr newPointer = vtkMINCImageReaderCSharp.vtkMINCImageReader_9();
        SetNativePointer(newPointer);
        succeeded = true;
}
      finally {
        if (!succeeded) {
          base.Dispose(true);
        }
      }
    }
    
    public vtkMINCImageReader(bool donothing) : base(donothing) {
    }
    
    public vtkMINCImageReader(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    private void InstallCustomShutdown() {
    }
    
    protected override void Dispose(bool disposing) {
      if (disposing) {
        base.Dispose(true);
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps the native MINC image writer and derives from vtkImageWriter. It has no setters of its
  /// own here, only the common wrapper members.
  /// </summary>
  public class vtkMINCImageWriter : vtkImageWriter {
    
    public string GetClassName() {
      IntPtr dPtr = vtkMINCImageWriterCSharp.vtkMINCImageWriter_GetClassName_19((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    public new vtkMINCImageWriter NewInstance() {
      IntPtr cPtr = vtkMINCImageWriterCSharp.vtkMINCImageWriterNewInstance_20((vtkObjectBase)this);
      vtkMINCImageWriter ret = new vtkMINCImageWriter(cPtr, false);
      return ret;
}
    
    public static new vtkMINCImageWriter SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkMINCImageWriterCSharp.vtkMINCImageWriterSafeDownCast_21(o.GetNativePointer());
      vtkMINCImageWriter ret = new vtkMINCImageWriter(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Same create-or-dispose sequence as the other wrappers, using the writer's factory entry
    /// point.
    /// </summary>
    public vtkMINCImageWriter() : base(false) {
      bool succeeded = false;
      try {
        IntPtr newPointer = vtkMINCImageWriterCSharp.vtkMINCImageWriter_10();
        SetNativePointer(newPointer);
        succeeded = true;
}
      finally {
        if (!succeeded) {
          base.Dispose(true);
        }
      }
    }
    
    public vtkMINCImageWriter(bool donothing) : base(donothing) {
    }
    
    public vtkMINCImageWriter(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    private void InstallCustomShutdown() {
    }
    
    protected override void Dispose(bool disposing) {
      if (disposing) {
        base.Dispose(true);
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps the native multi-block PLOT3D reader. Besides the common members it forwards file name,
  /// byte order and function-number settings.
  /// </summary>
  public class vtkMultiBlockPLOT3DReader : vtkMultiBlockDataSetAlgorithm {
    
    public string GetClassName() {
      IntPtr dPtr = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_GetClassName_22((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    public new vtkMultiBlockPLOT3DReader NewInstance() {
      IntPtr cPtr = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReaderNewInstance_23((vtkObjectBase)this);
      vtkMultiBlockPLOT3DReader ret = new vtkMultiBlockPLOT3DReader(cPtr, false);
      return ret;
}
    
    public static new vtkMultiBlockPLOT3DReader SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReaderSafeDownCast_24(o.GetNativePointer());
      vtkMultiBlockPLOT3DReader ret = new vtkMultiBlockPLOT3DReader(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Copies name into an unmanaged ANSI buffer, hands it to native code and frees it as soon as
    /// the call returns, so the pointer is valid only during that call. A null name gives a zero
    /// pointer, which FreeHGlobal accepts.
    /// </summary>
    public void SetFileName(string name) {
      IntPtr mPtr = Marshal.StringToHGlobalAnsi(name);
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_SetFileName_25((vtkObjectBase)this, mPtr);
      Marshal.FreeHGlobal(mPtr);
}
    
    /// <summary>
    /// Reads the stored name back and copies it into a managed string; a zero pointer from native
    /// code becomes null.
    /// </summary>
    public string GetFileName() {
      IntPtr dPtr = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_GetFileName_26((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    /// <summary>
    /// Neither this count nor the grid count is cached; each call reads the current value from the
    /// native reader.
    /// </summary>
    public int GetNumberOfBlocks() {
      int ret = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_GetNumberOfBlocks_27((vtkObjectBase)this);
      return ret;
}
    
    public int GetNumberOfGrids() {
      int ret = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_GetNumberOfGrids_28((vtkObjectBase)this);
      return ret;
}
    
    /// <summary>
    /// The two byte-order setters take no argument. GetByteOrderAsString reads the current choice
    /// back as text.
    /// </summary>
    public void SetByteOrderToBigEndian() {
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_SetByteOrderToBigEndian_29((vtkObjectBase)this);
}
    
    public void SetByteOrderToLittleEndian() {
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_SetByteOrderToLittleEndian_30((vtkObjectBase)this);
}
    
    /// <summary>
    /// The returned ANSI text is copied at once, so the managed string does not depend on the
    /// native buffer afterwards.
    /// </summary>
    public string GetByteOrderAsString() {
      IntPtr dPtr = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_GetByteOrderAsString_31((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    /// <summary>
    /// No range check is made here; num goes to native code as is, as does the vector number below.
    /// </summary>
    public void SetScalarFunctionNumber(int num) {
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_SetScalarFunctionNumber_32((vtkObjectBase)this, num);
}
    
    public void SetVectorFunctionNumber(int num) {
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_SetVectorFunctionNumber_33((vtkObjectBase)this, num);
}
    
    /// <summary>
    /// AddFunction, RemoveFunction and RemoveAllFunctions change function numbers held by the
    /// native reader; the wrapper keeps no copy of its own.
    /// </summary>
    public void AddFunction(int functionNumber) {
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_AddFunction_34((vtkObjectBase)this, functionNumber);
}
    
    public void RemoveFunction(int arg0) {
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_RemoveFunction_35((vtkObjectBase)this, arg0);
}
    
    public void RemoveAllFunctions() {
      vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_RemoveAllFunctions_36((vtkObjectBase)this);
}
    
    /// <summary>
    /// Creates the native PLOT3D reader with the guarded pattern used by every parameterless
    /// constructor in this namespace.
    /// </summary>
    public vtkMultiBlockPLOT3DReader() : base(false) {
      bool succeeded = false;
      try {
        IntPtr newPointer = vtkMultiBlockPLOT3DReaderCSharp.vtkMultiBlockPLOT3DReader_11();
        SetNativePointer(newPointer);
        succeeded = true;
}
      finally {
        if (!succeeded) {
          base.Dispose(true);
        }
      }
    }
    
    public vtkMultiBlockPLOT3DReader(bool donothing) : base(donothing) {
    }
    
    public vtkMultiBlockPLOT3DReader(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    private void InstallCustomShutdown() {
    }
    
    /// <summary>
    /// Adds no cleanup of its own; the native object is released through the base class.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if (disposing) {
        base.Dispose(true);
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps the native OBJ reader, derived from vtkPolyDataAlgorithm, with only the common wrapper
  /// members.
  /// </summary>
  public class vtkOBJReader : vtkPolyDataAlgorithm {
    
    public string GetClassName() {
      IntPtr dPtr = vtkOBJReaderCSharp.vtkOBJReader_GetClassName_37((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    public new vtkOBJReader NewInstance() {
      IntPtr cPtr = vtkOBJReaderCSharp.vtkOBJReaderNewInstance_38((vtkObjectBase)this);
      vtkOBJReader ret = new vtkOBJReader(cPtr, false);
      return ret;
}
    
    public static new vtkOBJReader SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkOBJReaderCSharp.vtkOBJReaderSafeDownCast_39(o.GetNativePointer());
      vtkOBJReader ret = new vtkOBJReader(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// If the factory call or SetNativePointer throws, the wrapper is disposed in the finally
    /// block.
    /// </summary>
    public vtkOBJReader() : base(false) {
      bool succeeded = false;
      try {
        IntPtr newPointer = vtkOBJReaderCSharp.vtkOBJReader_12();
        SetNativePointer(newPointer);
        succeeded = true;
}
      finally {
        if (!succeeded) {
          base.Dispose(true);
        }
      }
    }
    
    public vtkOBJReader(bool donothing) : base(donothing) {
    }
    
    public vtkOBJReader(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    private void InstallCustomShutdown() {
    }
    
    protected override void Dispose(bool disposing) {
      if (disposing) {
        base.Dispose(true);
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps the native OpenFOAM reader, derived from vtkMultiBlockDataSetAlgorithm. Besides the
  /// common members it forwards per-name and bulk control of cell-array status.
  /// </summary>
  public class vtkOpenFOAMReader : vtkMultiBlockDataSetAlgorithm {
    
    public string GetClassName() {
      IntPtr dPtr = vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_GetClassName_40((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    public new vtkOpenFOAMReader NewInstance() {
      IntPtr cPtr = vtkOpenFOAMReaderCSharp.vtkOpenFOAMReaderNewInstance_41((vtkObjectBase)this);
      vtkOpenFOAMReader ret = new vtkOpenFOAMReader(cPtr, false);
      return ret;
}
    
    public static new vtkOpenFOAMReader SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkOpenFOAMReaderCSharp.vtkOpenFOAMReaderSafeDownCast_42(o.GetNativePointer());
      vtkOpenFOAMReader ret = new vtkOpenFOAMReader(cPtr, false);
      return ret;
}
    
    public int GetNumberOfCellArrays() {
      int ret = vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_GetNumberOfCellArrays_43((vtkObjectBase)this);
      return ret;
}
    
    /// <summary>
    /// The name is copied into unmanaged memory only for the duration of the call. The int status
    /// comes back from native code unchanged.
    /// </summary>
    public int GetCellArrayStatus(string name) {
      IntPtr mPtr = Marshal.StringToHGlobalAnsi(name);
      int ret = vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_GetCellArrayStatus_44((vtkObjectBase)this, mPtr);
      Marshal.FreeHGlobal(mPtr);
      return ret;
}
    
    /// <summary>
    /// Uses the same ANSI copy-and-free pattern as GetCellArrayStatus and passes status through
    /// without checking it.
    /// </summary>
    public void SetCellArrayStatus(string name, int status) {
      IntPtr mPtr = Marshal.StringToHGlobalAnsi(name);
      vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_SetCellArrayStatus_45((vtkObjectBase)this, mPtr, status);
      Marshal.FreeHGlobal(mPtr);
}
    
    /// <summary>
    /// index goes to native code without a bounds check here. The returned name is copied, and a
    /// zero pointer becomes null.
    /// </summary>
    public string GetCellArrayName(int index) {
      IntPtr dPtr = vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_GetCellArrayName_46((vtkObjectBase)this, index);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    /// <summary>
    /// Disabling and enabling all cell arrays are single native calls with no per-array loop on the
    /// managed side.
    /// </summary>
    public void DisableAllCellArrays() {
      vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_DisableAllCellArrays_47((vtkObjectBase)this);
}
    
    public void EnableAllCellArrays() {
      vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_EnableAllCellArrays_48((vtkObjectBase)this);
}
    
    /// <summary>
    /// Creates the native OpenFOAM reader; a failure during creation disposes the wrapper before
    /// the exception propagates.
    /// </summary>
    public vtkOpenFOAMReader() : base(false) {
      bool succeeded = false;
      try {
        IntPtr newPointer = vtkOpenFOAMReaderCSharp.vtkOpenFOAMReader_13();
        SetNativePointer(newPointer);
        succeeded = true;
}
      finally {
        if (!succeeded) {
          base.Dispose(true);
        }
      }
    }
    
    public vtkOpenFOAMReader(bool donothing) : base(donothing) {
    }
    
    public vtkOpenFOAMReader(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    private void InstallCustomShutdown() {
    }
    
    protected override void Dispose(bool disposing) {
      if (disposing) {
        base.Dispose(true);
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk {
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps the native PDB reader on top of vtkMoleculeReaderBase, with only the common wrapper
  /// members.
  /// </summary>
  public class vtkPDBReader : vtkMoleculeReaderBase {
    
    public string GetClassName() {
      IntPtr dPtr = vtkPDBReaderCSharp.vtkPDBReader_GetClassName_49((vtkObjectBase)this);
      return Marshal.PtrToStringAnsi(dPtr);
}
    
    public new vtkPDBReader NewInstance() {
      IntPtr cPtr = vtkPDBReaderCSharp.vtkPDBReaderNewInstance_50((vtkObjectBase)this);
      vtkPDBReader ret = new vtkPDBReader(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Reads o's native pointer before the native call, so a null o throws before anything reaches
    /// native code.
    /// </summary>
    public static new vtkPDBReader SafeDownCast(vtkObject o) {
      IntPtr cPtr = vtkPDBReaderCSharp.vtkPDBReaderSafeDownCast_51(o.GetNativePointer());
      vtkPDBReader ret = new vtkPDBReader(cPtr, false);
      return ret;
}
    
    /// <summary>
    /// Creates the native PDB reader through its factory and stores the pointer, disposing the
    /// wrapper if either step throws.
    /// </summary>
    public vtkPDBReader() : base(false) {
      bool succeeded = false;
      try {
        IntPtr newPointer = vtkPDBReaderCSharp.vtkPDBReader_14();
        SetNativePointer(newPointer);
        succeeded = true;
}
      finally {
        if (!succeeded) {
          base.Dispose(true);
        }
      }
    }
    
    public vtkPDBReader(bool donothing) : base(donothing) {
    }
    
    public vtkPDBReader(IntPtr native, bool bConst) : base(native, bConst) {
    }
    
    private void InstallCustomShutdown() {
    }
    
    /// <summary>
    /// Forwards the disposing flag unchanged, so cleanup is the same as in the base class.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if (disposing) {
        base.Dispose(true);
      }
      else {
        base.Dispose(false);
      }
    }
  }
}
