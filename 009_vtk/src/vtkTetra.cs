/*
 * Wraps a native tetrahedron cell for managed code, with class-name lookup, instance creation and
 * downcasting, each converting the native pointer through Module1 first.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkTetra : vtkCell3D {
  public new string GetClassName()  {
    IntPtr ptr0 = Module1.vtkTetraDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkGetClassName(ptr0);
    string str = Marshal.PtrToStringAnsi(ptr1);
    return str;
  }

  public new vtkTetra NewInstance()  {
    IntPtr ptr0 = Module1.vtkTetraDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkTetraNewInstance(ptr0);
    return new vtkTetra( ptr1, false);
  }

  public static vtkTetra SafeDownCast( vtkObject o)  {
    IntPtr ptr0 = Module1.vtkObjectDowncast(o.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkTetraDowncast(ptr0);
    return new vtkTetra( ptr1, false);
  }

  ///Constructors:
  public vtkTetra() : base(false)  {
    bool created = false;
    try {
      // If vtkTetraNew or SetNativePointer throws, created stays false and the finally block
      // disposes the base before the exception propagates.
      IntPtr ret = Module1.vtkTetraNew();
      SetNativePointer(ret);
      created = true;
   }finally{
      if (!created)
        base.Dispose(true);
    }
  }
  public vtkTetra(bool donothing) : base(donothing) {
  }
  public vtkTetra(IntPtr native, bool bConst) : base(native, bConst) {
  }
  ///Destructors:
  private void SwigDestruct() {
  }
  /// <summary>
  /// SwigDestruct runs inside try with base.Dispose(true) in finally, so base disposal happens even
  /// if SwigDestruct throws; the non-disposing branch skips SwigDestruct and only calls
  /// base.Dispose(false).
  /// </summary>
  protected override void Dispose(bool disposing)  {
    if (disposing) {
      try {
        SwigDestruct();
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
