/*
 * Exposes a native ordered triangulator through thin wrappers. InitTriangulation sets it up, and
 * Triangulate and TemplateTriangulate do the triangulation steps. Points are updated and queried
 * by internal id. Results are read out through the GetTetras, AddTetras and AddTriangles
 * overloads, which take an unstructured grid, an id list with points, a cell array, or a locator
 * with point and cell data, or one tetra at a time through InitTetraTraversal and GetNextTetra.
 * Each method converts m_instance to a native pointer, throwing ApplicationException on zero,
 * before its single native call. The wrapper holds no fields, so any triangulation progress or
 * traversal position lives in the native object and is shared by all calls on one wrapper.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkOrderedTriangulator : vtkObject {
  public new string GetClassName()  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkGetClassName(ptr0);
    string str = Marshal.PtrToStringAnsi(ptr1);
    return str;
  }

  public new vtkOrderedTriangulator NewInstance()  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkOrderedTriangulatorNewInstance(ptr0);
    return new vtkOrderedTriangulator( ptr1, false);
  }

  public static vtkOrderedTriangulator SafeDownCast( vtkObject o)  {
    IntPtr ptr0 = Module1.vtkObjectDowncast(o.GetNativePointer());
    // A null o throws NullReferenceException from GetNativePointer, and a zero from the generic
    // vtkObject conversion throws ApplicationException; only the second, type-specific conversion
    // maps failure to null.
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkOrderedTriangulatorDowncast(ptr0);
    // A zero result from the second conversion means the object is not a triangulator, so null is returned.
    if (ptr1 == IntPtr.Zero) return null;
    return new vtkOrderedTriangulator( ptr1, false);
  }

  /// <summary>
  /// The six bounds and numPts are forwarded as given, for example (0, 1, 0, 1, 0, 1, 8) for a unit
  /// cube and eight points; no ordering check such as xmin &lt;= xmax happens here.
  /// </summary>
  public void InitTriangulation( double xmin,  double xmax,  double ymin,  double ymax,  double zmin,  double zmax,  int numPts)  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkOrderedTriangulatorInitTriangulation(ptr0, xmin, xmax, ymin, ymax, zmin, zmax, numPts);
  }

  /// <summary>
  /// Acts on whatever state InitTriangulation and earlier calls left in the native object; the
  /// wrapper does not track whether setup happened.
  /// </summary>
  public void Triangulate()  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkOrderedTriangulatorTriangulate(ptr0);
  }

  /// <summary>
  /// cellType, numPts and numEdges are forwarded unchanged, with no check here that they agree with
  /// one another.
  /// </summary>
  public void TemplateTriangulate( int cellType,  int numPts,  int numEdges)  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkOrderedTriangulatorTemplateTriangulate(ptr0, cellType, numPts, numEdges);
  }

  /// <summary>
  /// internalId and type are passed straight through; GetPointId below takes the same kind of
  /// internalId, so both rely on the native side's internal numbering.
  /// </summary>
  public void UpdatePointType( int internalId,  int type)  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkOrderedTriangulatorUpdatePointType(ptr0, internalId, type);
  }

  public int GetPointId( int internalId)  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorGetPointId(ptr0, internalId);
    return ret;
  }

  public int GetTetras( int classification,  vtkUnstructuredGrid ugrid)  {
    // The grid is converted before the triangulator, so an unsuitable ugrid throws first; the int
    // result is passed back unchanged.
    IntPtr ptr0 = Module1.vtkUnstructuredGridDowncast(ugrid.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorGetTetras(ptr1, classification, ptr0);
    return ret;
  }

  public int AddTetras( int classification,  vtkIdList ptIds,  vtkPoints pts)  {
    // ptIds is converted and checked before pts, and both before the triangulator, so the first
    // unsuitable argument decides the failure; all three checks report the same message.
    IntPtr ptr0 = Module1.vtkIdListDowncast(ptIds.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkPointsDowncast(pts.GetNativePointer());
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr2 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr2 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorAddTetras(ptr2, classification, ptr0, ptr1);
    return ret;
  }

  /// <summary>
  /// Arguments reach the native call in declared order, with cellId placed between the input and
  /// output cell data; a null wrapper argument throws NullReferenceException from GetNativePointer
  /// before the native call.
  /// </summary>
  public int AddTetras( int classification,  vtkPointLocator locator,  vtkCellArray outConnectivity,  vtkPointData inPD,  vtkPointData outPD,  vtkCellData inCD,  int cellId,  vtkCellData outCD)  {
    IntPtr ptr0 = Module1.vtkPointLocatorDowncast(locator.GetNativePointer());
    IntPtr ptr1 = Module1.vtkCellArrayDowncast(outConnectivity.GetNativePointer());
    IntPtr ptr2 = Module1.vtkPointDataDowncast(inPD.GetNativePointer());
    IntPtr ptr3 = Module1.vtkPointDataDowncast(outPD.GetNativePointer());
    IntPtr ptr4 = Module1.vtkCellDataDowncast(inCD.GetNativePointer());
    IntPtr ptr5 = Module1.vtkCellDataDowncast(outCD.GetNativePointer());
    IntPtr ptr6 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr6 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorAddTetras(ptr6, classification, ptr0, ptr1, ptr2, ptr3, ptr4, cellId, ptr5);
    return ret;
  }

  /// <summary>
  /// This and the next overload call the same native name with a pointer in second place, so which
  /// one runs depends on the static type of the second argument: vtkCellArray here,
  /// vtkUnstructuredGrid below.
  /// </summary>
  public int AddTetras( int classification,  vtkCellArray connectivity)  {
    IntPtr ptr0 = Module1.vtkCellArrayDowncast(connectivity.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorAddTetras(ptr1, classification, ptr0);
    return ret;
  }

  public int AddTetras( int classification,  vtkUnstructuredGrid ugrid)  {
    IntPtr ptr0 = Module1.vtkUnstructuredGridDowncast(ugrid.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorAddTetras(ptr1, classification, ptr0);
    return ret;
  }

  /// <summary>
  /// The id is forwarded unchanged; the overload without id below calls a separate native overload
  /// rather than supplying a default.
  /// </summary>
  public int AddTriangles( int id,  vtkCellArray connectivity)  {
    IntPtr ptr0 = Module1.vtkCellArrayDowncast(connectivity.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorAddTriangles(ptr1, id, ptr0);
    return ret;
  }

  public int AddTriangles( vtkCellArray connectivity)  {
    IntPtr ptr0 = Module1.vtkCellArrayDowncast(connectivity.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorAddTriangles(ptr1, ptr0);
    return ret;
  }

  /// <summary>
  /// Has no managed effect; any traversal position it sets lives in the native object shared with
  /// GetNextTetra on this same wrapper.
  /// </summary>
  public void InitTetraTraversal()  {
    IntPtr ptr0 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    Module1.vtkOrderedTriangulatorInitTetraTraversal(ptr0);
  }

  public int GetNextTetra( int classification,  vtkTetra tet,  vtkDataArray cellScalars,  vtkDoubleArray tetScalars)  {
    // tet, cellScalars and tetScalars are converted in that order, and each zero result throws
    // before anything is passed on, so a call that fails here never reaches the native side.
    IntPtr ptr0 = Module1.vtkTetraDowncast(tet.GetNativePointer());
    if (ptr0 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr1 = Module1.vtkDataArrayDowncast(cellScalars.GetNativePointer());
    if (ptr1 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr2 = Module1.vtkDoubleArrayDowncast(tetScalars.GetNativePointer());
    if (ptr2 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr3 = Module1.vtkOrderedTriangulatorDowncast(m_instance);
    if (ptr3 == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
    int ret = Module1.vtkOrderedTriangulatorGetNextTetra(ptr3, classification, ptr0, ptr1, ptr2);
    return ret;
  }

  ///Constructors:
  public vtkOrderedTriangulator() : base(false)  {
    // created is set only after SetNativePointer returns, so a throw from allocation or assignment
    // leaves it false and the finally block disposes the base object.
    bool created = false;
    try {
      IntPtr ret = Module1.vtkOrderedTriangulatorNew();
      SetNativePointer(ret);
      created = true;
   }finally{
      if (!created)
        base.Dispose(true);
    }
  }
  public vtkOrderedTriangulator(bool donothing) : base(donothing) {
  }
  public vtkOrderedTriangulator(IntPtr native, bool bConst) : base(native, bConst) {
  }
  ///Destructors:
  private void SwigDestruct() {
  }
  protected override void Dispose(bool disposing)  {
    if (disposing) {
      try {
        base.Dispose(true);
      } finally {
      }
    }
    else {
        base.Dispose(false);
    }
  }
}
}
