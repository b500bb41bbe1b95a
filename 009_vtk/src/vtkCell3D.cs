using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk {
  /// <summary>
  /// Wraps a native three-dimensional cell; unlike the filter classes it has no downcast helper.
  /// </summary>
  public class vtkCell3D:vtkCell {
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* NewvtkCell3D(); 
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkCell3DGetClassName(sbyte* cppReference);
    [DllImport("vtkFilteringCS.so")]
    [SuppressUnmanagedCodeSecurity]
    public unsafe static extern sbyte* vtkCell3DNewInstance(sbyte* cppReference);
    /// <summary>
    /// Passing false to the base defers native creation to this constructor; a failure while
    /// attaching disposes the wrapper.
    /// </summary>
    public unsafe vtkCell3D() : base(false) {
      bool nativeHasBeenSet = false;
      try {
        IntPtr native = new IntPtr(NewvtkCell3D());
        SetNativePointer(native);
        nativeHasBeenSet = true;
      } finally {
         if (nativeHasBeenSet == false) {
            base.Dispose(true);
         }
      }
    }
    public vtkCell3D([MarshalAs(UnmanagedType.U1)] bool donothing) :base(donothing){}
    public vtkCell3D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
    public unsafe string GetClassName() {
      sbyte* cppReturn = vtkCell3DGetClassName(((vtkObjectBase)this).GetCppThis());
      // A null native name becomes an empty string.
      if ( cppReturn == null ) 
         return string.Empty;
      return Marshal.PtrToStringAnsi(new IntPtr(cppReturn));
    }

    /// <summary>
    /// The new native object always comes back under this managed type, whatever its native class
    /// is.
    /// </summary>
    public unsafe vtkCell3D NewInstance() {
      sbyte* temp0 = vtkCell3DNewInstance(((vtkObjectBase)this).GetCppThis());
      vtkCell3D ret = new vtkCell3D(new IntPtr(temp0), false);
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
      // Explicit disposal runs the representation hook and then, even if it throws, releases the
      // base.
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
