using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk {
  /// <summary>
  /// A dataset filter whose native side casts its input to a concrete dataset type; the output
  /// getters it inherits return typed results.
  /// </summary>
  public class vtkCastToConcrete:vtkDataSetAlgorithm {
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* NewvtkCastToConcrete(); 
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkCastToConcreteSafeDownCast(sbyte* native);     
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkCastToConcreteGetClassName(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkCastToConcreteNewInstance(sbyte* cppReference);
    /// <summary>
    /// Creates its own native object; if attaching it fails the finally block disposes the partly
    /// built wrapper.
    /// </summary>
    public unsafe vtkCastToConcrete() : base(false) {
      bool nativeHasBeenSet = false;
      try {
        IntPtr native = new IntPtr(NewvtkCastToConcrete());
        SetNativePointer(native);
        nativeHasBeenSet = true;
      } finally {
         if (nativeHasBeenSet == false) {
            base.Dispose(true);
         }
      }
    }
    /// <summary>
    /// Lets a derived class skip native creation and attach its own native object.
    /// </summary>
    public vtkCastToConcrete([MarshalAs(UnmanagedType.U1)] bool donothing) :base(donothing){}
    public vtkCastToConcrete(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
    public unsafe string GetClassName() {
      sbyte* cppReturn = vtkCastToConcreteGetClassName(((vtkObjectBase)this).GetCppThis());
      // A null native name becomes an empty string.
      if ( cppReturn == null ) 
         return string.Empty;
      return Marshal.PtrToStringAnsi(new IntPtr(cppReturn));
    }

    public unsafe vtkCastToConcrete NewInstance() {
      sbyte* temp0 = vtkCastToConcreteNewInstance(((vtkObjectBase)this).GetCppThis());
      vtkCastToConcrete ret = new vtkCastToConcrete(new IntPtr(temp0), false);
       return ret;
    }

    /// <summary>
    /// A wrapper is always returned, even when the native cast yields null; check the wrapped
    /// pointer before use.
    /// </summary>
    public static new unsafe vtkCastToConcrete SafeDownCast(vtkObject o) {
      sbyte* temp0 = vtkCastToConcreteSafeDownCast(((vtkObjectBase)o).GetCppThis());
      vtkCastToConcrete ret = new vtkCastToConcrete(new IntPtr(temp0), false);
       return ret;
    }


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
      // The base is released in finally so it runs even if the representation hook throws.
      if (disposing) {
        try {
          CollectRepresentation();
        }
        finally {
          base.Dispose(true);
        }
      } else  {
        base.Dispose (false);
      }
    }
  }
}
