namespace vtk {
using System;
using System.Runtime.InteropServices;
using SY = System;
using SYC = System.Collections;
using SYG = System.Collections.Generic;
using SYL = System.Linq;
using SYT = System.Text;
/// <summary> vtkMergePoints - a fast repeat point locator for 3-space points
/// <para>
///  vtkMergePoints is an object that locates and merges points that lie
///  within a spatial proximity (user defined tolerance) of one
///  another.
/// </para>
/// 
/// <para>
/// 
///  vtkMergePoints extends the functionality of vtkPointLocator by incorporating
///  policies that streamline the process of merging large numbers of points that
///  fall within predefined geometric tolerances. As such, vtkMergePoints is
///  somewhat more efficient than vtkPointLocator in removing coincident (or
///  nearly coincident) points.
/// </para>
/// 
/// <para>
///  Upon construction the bounding box of the points (or at least a
///  best guess estimate) must be provided. A maximum number of bins are
///  prescribed (say 10,000) and then the number of bins in each
///  direction are computed so as to all fit within the bounding
///  box. Therefore, a third form of the InsertUniquePoint() method has
///  a direct interface with point id's and points.
/// </para>
/// 
/// <para>
///  Another option of vtkMergePoints is to preset the divisions to everage
///  uniformly divide the bounds into equal sides.
///  By default the ivar this option is off.
///  WARNING:  This option has two drawbacks.  One, all points are inserted in the
///  locator.  Two, the points that are outside the bounds are place
///  in the closest divisions.  This can degrade performance since these
///  divisions are usually very full and are not the most efficient at
///  merging points.
/// </para>
/// 
/// </summary>
/// <remarks>
/// <para>
///  By default the precision of the merging (i.e., the tolerance
///  used to merge points) is TOL=1e-03, i.e., points are merged that are within
///  a square region h X h in extent, where h is the total range of points along
///  the axes divided by 1000. If h is zero in any dimension, or not
///  within a factor of 10e6 with the other two dimensions, then that dimension
///  is ignored when subdividing.
/// </para>
/// 
/// </remarks>
/// <seealso>
/// vtkPointLocator vtkOctreePointLocator vtkLocator vtkCellLocator
/// </seealso>
public class vtkMergePoints : vtkPointLocator
{
  /// <summary>
  /// Every wrapper call first re-checks that the held native pointer really is this class; a null
  /// result throws ApplicationException rather than passing a bad pointer to native code.
  /// </summary>
  public string GetClassName() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMergePoints_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMergePoints_GetClassName_01(arg0);
    // The native name is read as an ANSI string into a new managed string, so the caller holds no
    // native memory.
    return Marshal.PtrToStringAnsi(__ret);
  }

  new public vtkMergePoints NewInstance() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMergePoints_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMergePoints_NewInstance_01(arg0);
    // The false flag marks the new wrapper as non-const, the same as the wrappers made by
    // SafeDownCast.
    return new vtkMergePoints(__ret, false);
  }

  public static new vtkMergePoints SafeDownCast (vtkObject o) {
    IntPtr input0 = o.GetNativePointer();
    // The object is first cast to vtkObject and only then to this class, so a foreign pointer
    // fails at the general check before the specific one.
    IntPtr arg0 = Native.vtkObject_SafeDownCast_01(input0);
    if(arg0 == IntPtr.Zero){ 
       throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMergePoints_SafeDownCast_01(arg0);
    return new vtkMergePoints(__ret, false);
  }

  /// <summary>
  /// Given a three-vector (array of three floats), quickly determine if
  /// it has been inserted already. The method returns true if the point
  /// has been inserted previously; otherwise it returns false. If inserted,
  /// the location of the point (i.e., pointId) is returned. No distance
  /// measure is computed; rather the method looks to see whether the three
  /// components of the point x[3] fall into the spatial bin of the point
  /// already inserted.
  /// </summary>
  public new int IsInsertedPoint(double x, double y, double z) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMergePoints_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The native result is cast to int, so callers test it against zero or against a point id
    // rather than a bool.
    int __ret = (int)
        (Native.vtkMergePoints_IsInsertedPoint_01(arg0,
          x, y, z));
    return __ret;
  }

  /// <summary>
  /// Passing false to the base skips its own native allocation, so only this constructor creates
  /// the native object.
  /// </summary>
  public vtkMergePoints():base(false) {
    bool created = false;
    try {
       IntPtr __ret = Native.vtkMergePoints_vtkMergePoints_01();
       // If creation or SetNativePointer throws, created stays false and the finally block
       // disposes the half-built wrapper, so no native object is leaked.
       SetNativePointer(__ret);
       created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }
  }
  /// <summary>
  /// Builds a wrapper with no native object attached; a pointer must be supplied later before any
  /// call.
  /// </summary>
  public vtkMergePoints([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing) {}

  public vtkMergePoints(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst) {}

  /// <summary>
  /// The empty try with the release in finally keeps base disposal from being cut off by a thread
  /// abort while disposing.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
    if (disposing) {
       try {} finally { base.Dispose(disposing); }
    } else
       base.Dispose(disposing);
  }
 // end of public class vtkMergePoints 
 }
} // end of namespace vtk
