/*
 * Wraps a native assembly node in a managed class. Its methods guard this object's pointer through
 * Module1.yi and throw ApplicationException on zero. SetMatrix takes a vtkMatrix4x4 and checks its
 * pointer with Module1.yk, the same function the matrix wrapper uses for its own guard, before
 * handing both pointers to Module1.yn.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

unsafe public class vtkAssemblyNode : vtk.vtkObject
{
  #region Methods

  public new string GetClassName()
  {
    global::vtkAssemblyNode* native;
    sbyte* retTemp;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yi((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = Module1.wg((global::vtkObjectBase*) native);

    return Marshal.PtrToStringAnsi((IntPtr)retTemp);
  }

  public new vtkAssemblyNode NewInstance()
  {
    global::vtkAssemblyNode* native;
    IntPtr retTemp;
    vtkAssemblyNode ret;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yi((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = (IntPtr) Module1.yj(native);
    ret = new vtkAssemblyNode(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// Once o's pointer passes Module1.xc, the result of Module1.yi is wrapped without a further
  /// check, so this method does not return null.
  /// </summary>
  public static vtkAssemblyNode SafeDownCast(vtkObject o)
  {
    global::vtkObject* native_o;
    global::vtkAssemblyNode* native;
    IntPtr retTemp;
    vtkAssemblyNode ret;
    
    IntPtr native_o_this = o.GetNativePointer();

    native_o = Module1.xc((global::vtkObjectBase*) native_o_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_o)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    native = Module1.yi((global::vtkObjectBase*) native_o);

    retTemp = (IntPtr) native;
    ret = new vtkAssemblyNode(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// The matrix is checked first and this object second; a failing matrix check throws before
  /// m_instance is read. matrix must not be null, since GetNativePointer is called on it directly.
  /// </summary>
  public void SetMatrix(vtk.vtkMatrix4x4 matrix)
  {
    global::vtkAssemblyNode* native;
    global::vtkMatrix4x4* native_matrix;
    
    IntPtr native_matrix_this = matrix.GetNativePointer();

    native_matrix = Module1.yk((global::vtkObjectBase*) native_matrix_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_matrix)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_this = this.m_instance;

    native = Module1.yi((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.yn(native, native_matrix);
  }
  #endregion

  #region Constructors and Destructors

  /// <summary>
  /// The finally block disposes the wrapper unless the pointer from Module1.ym was stored by
  /// SetNativePointer without an exception.
  /// </summary>
  public vtkAssemblyNode()
  : base(false)
  {
    bool _cleanup = false;
    try
    {
      IntPtr native = (IntPtr) Module1.ym();
      SetNativePointer(native);
      _cleanup = true;
    }
    finally
    {
      if (!_cleanup)
      {
        base.Dispose(true);
      }
    }
  }
  
  public vtkAssemblyNode(
    [MarshalAs(UnmanagedType.U1)] bool donothing)
  : base(donothing)
  {
  }

  public vtkAssemblyNode(IntPtr native,
  [MarshalAs(UnmanagedType.U1)] bool bConst)
  : base(native, bConst)
  {
  }

  #endregion
private void ReleaseManagedResources() {
  }

  /// <summary>
  /// With disposing true, base.Dispose(true) runs in finally after the empty
  /// ReleaseManagedResources; with false, only base.Dispose(false) runs.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    if (disposing) {
        try {
            ReleaseManagedResources();
        } finally {
            base.Dispose(true);
        }
    } else {
        base.Dispose(false);
    }
  }

}
}
