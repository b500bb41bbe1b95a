/*
 * Wraps a native cell object and exposes only its class name, fresh instances, two-step
 * downcasting and construction. Each of these goes through the same re-cast-and-check pattern as
 * the other wrappers, throwing ApplicationException when NativeSafeDownCast of m_instance yields
 * zero. Any other member comes from vtkCell.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk {

/**
 * @class   vtkPixel
 * @brief   cell represents an orthogonal quadrilateral
 *
 *
 * vtkPixel is a cell represents an orthogonal quadrilateral. As such,
 * the topological dimensino of the cell is 2. The interpolation
 * functions are linear.
 *
 *
 * @sa
 * vtkQuad
*/


public class vtkPixel : vtkCell {
  /// <summary>
  /// Copies the native class name into a managed string with Marshal.PtrToStringAnsi.
  /// </summary>
  public new string GetClassName() {
    string ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr ptr = NativeGetClassName(mthobj);
    ret = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr);
    return ret;
  }

  public new vtkPixel NewInstance() {
    vtkPixel ret;
    IntPtr mthobj = NativeSafeDownCast(m_instance);
    if(mthobj == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeNewInstance(mthobj);
    ret = new vtkPixel(result, false);
    return ret;
  }

  /// <summary>
  /// Checks o at the generic object level first, and only a nonzero pointer goes on to the
  /// cell-specific cast before it is wrapped.
  /// </summary>
  public static new vtkPixel SafeDownCast(vtkObject o) {
    vtkPixel ret;
    IntPtr temp0 = ((vtkObjectBase)o).GetNativePointer();
    IntPtr temp1 = NativeObjectSafeDownCast(temp0);
    if(temp1 == IntPtr.Zero) { throw new
        ApplicationException("Could not downcast pointer to native class."); }
    IntPtr result = NativeSafeDownCast(temp1);
    ret = new vtkPixel(result, false);
    return ret;
  }

  /// <summary>
  /// Creates the native cell after base(false). If that throws, created stays false and the finally
  /// block disposes the base.
  /// </summary>
  public vtkPixel() : base(false) {
    bool created = false;
    try {
      IntPtr tmp = NativeNew();
      SetNativePointer(tmp);
      created = true;
    }
    finally {
      if (!created)
        base.Dispose(true);
    }
  }
   public vtkPixel([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }

  public vtkPixel(IntPtr native,[MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,
                                                                                  bConst)
  { }
  private void CheckSubClass() {
  }

  /*
  * Cleanup native resources for this instance.
  */
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    // Forwards the disposing flag to the base unchanged.
    if (disposing) {
      base.Dispose(true);
    } else { base.Dispose(false); }
  }

  /// <summary>
  /// Generic cast used as the first step of SafeDownCast. The imports below it bind the
  /// cell-specific exports.
  /// </summary>
  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkObjectCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeObjectSafeDownCast(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPixelCS_GetClassName_01")]
  private static extern IntPtr
    NativeGetClassName(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPixelCS_NewInstance_01")]
  private static extern IntPtr
    NativeNewInstance(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPixelCS_SafeDownCast_01")]
  private static extern IntPtr
    NativeSafeDownCast(IntPtr source);

  [DllImport("vtkFilteringCSharp", EntryPoint = "vtkPixelCS_New_01")]
  private static extern IntPtr
    NativeNew();

}

}
