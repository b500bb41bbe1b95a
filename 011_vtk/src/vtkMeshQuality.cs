using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Managed wrapper over the native mesh-quality filter. Every member first downcasts a native
  /// pointer and throws ApplicationException when that cast yields null.
  /// </summary>
  public class vtkMeshQuality : vtkDataSetAlgorithm
  {
    /// <summary>
    /// Method to get VTK Class Name
    /// </summary>
    public unsafe string GetClassName()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* s = Module1.qj((global::vtkObjectBase*)ptr);
      IntPtr p = new IntPtr(s);
      // PtrToStringAnsi copies bytes up to the first zero byte. A null pointer gives a null string
      // rather than an exception.
      return Marshal.PtrToStringAnsi(p);
    }

    /// <summary>
    /// Returns a wrapper around the pointer produced by the native call below. This instance's own
    /// pointer is used only as that call's input.
    /// </summary>
    public unsafe vtkMeshQuality NewInstance()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkMeshQuality* tmp = Module1.bca(ptr);
      IntPtr p = new IntPtr(tmp);
      // The wrapper is built with bConst false, the same flag SafeDownCast passes.
      return new vtkMeshQuality(p, false);
    }

    /// <summary>
    /// Views any wrapped object as a mesh-quality filter. It throws instead of returning null when
    /// the first native cast fails.
    /// </summary>
    public static unsafe vtkMeshQuality SafeDownCast(vtkObject o)
    {
      // A null o throws NullReferenceException here, before any native call. The result of this
      // cast is checked before the second cast is attempted.
      global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkMeshQuality* tmp = Module1.bbz((global::vtkObjectBase*)ptr);
      IntPtr p = new IntPtr(tmp);
      // The result is a new managed wrapper built from a pointer cast from o's native object, so o
      // and the returned wrapper reach the same native filter.
      return new vtkMeshQuality(p, false);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToArea()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the downcast check, so a failed check throws before any triangle
      // measure is changed.
      Module1.bcb(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToEdgeRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after a successful downcast. A failed check throws before the setting is
      // touched.
      Module1.bcc(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToAspectRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only when the downcast returned a non-null pointer. Otherwise nothing is changed.
      Module1.bcd(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToRadiusRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first, so this call never sees a null pointer.
      Module1.bce(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToAspectFrobenius()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the null check above. A failed cast leaves the triangle setting as it was.
      Module1.bcf(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToMinAngle()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only with a non-null pointer. A failed cast throws before this line.
      Module1.bcg(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToMaxAngle()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The downcast check comes first, so a failed cast changes no measure.
      Module1.bch(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToCondition()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only after the null check, so the triangle setting is untouched on failure.
      Module1.bci(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToScaledJacobian()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only with a valid pointer. A failed cast throws ApplicationException before this
      // line.
      Module1.bcj(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToRelativeSizeSquared()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the check above. A failed cast throws before any change.
      Module1.bck(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToShape()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The null check runs first, so a failed cast leaves the setting as it was.
      Module1.bcl(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToShapeAndSize()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only when the downcast succeeded.
      Module1.bcm(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the triangles.
    /// </summary>
    public unsafe void SetTriangleQualityMeasureToDistortion()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first, so no triangle measure is changed.
      Module1.bcn(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToEdgeRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the downcast check, so a failed check throws before the quadrilateral
      // measure is changed.
      Module1.bco(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToAspectRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only with a non-null pointer. Otherwise nothing changes.
      Module1.bcp(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToRadiusRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the null check above. A failed cast leaves the quad setting as it was.
      Module1.bcq(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToMedAspectFrobenius()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after a successful downcast.
      Module1.bcr(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToMaxAspectFrobenius()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The null check runs first, so this call never receives a null pointer.
      Module1.bcs(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToMaxEdgeRatios()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed cast throws before this line and changes nothing.
      Module1.bct(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToSkew()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only when the downcast succeeded. The quad setting is untouched on failure.
      Module1.bcu(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToTaper()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the check above. A failed cast throws before any change.
      Module1.bcv(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToWarpage()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only with a valid pointer.
      Module1.bcw(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToArea()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The downcast check comes first, so a failed cast changes no measure.
      Module1.bcx(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToStretch()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the null check.
      Module1.bcy(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToMinAngle()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first, so no quad measure is changed.
      Module1.bcz(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToMaxAngle()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only with a non-null pointer.
      Module1.bda(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToOddy()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the null check. A failed cast leaves the setting as it was.
      Module1.bdb(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToCondition()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after a successful downcast.
      Module1.bdc(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToJacobian()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The null check runs first, so this call never sees a null pointer.
      Module1.bdd(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToScaledJacobian()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed cast throws before this line.
      Module1.bde(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToShear()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only when the downcast succeeded.
      Module1.bdf(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToShape()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the check above. Nothing changes on failure.
      Module1.bdg(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToRelativeSizeSquared()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only with a valid pointer.
      Module1.bdh(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToShapeAndSize()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The downcast check comes first, so a failed cast changes nothing.
      Module1.bdi(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToShearAndSize()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the null check.
      Module1.bdj(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the quadrilaterals.
    /// </summary>
    public unsafe void SetQuadQualityMeasureToDistortion()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first, so no quad measure is changed.
      Module1.bdk(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToEdgeRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the downcast check, so a failed check throws before the tetrahedron
      // measure is changed.
      Module1.bdl(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToAspectRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only with a non-null pointer.
      Module1.bdm(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToRadiusRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the null check. A failed cast leaves the tet setting as it was.
      Module1.bdn(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToAspectFrobenius()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after a successful downcast.
      Module1.bdo(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToMinAngle()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The null check runs first, so this call never sees a null pointer.
      Module1.bdp(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToCollapseRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed cast throws before this line.
      Module1.bdq(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToAspectBeta()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only when the downcast succeeded.
      Module1.bdr(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToAspectGamma()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the check above. Nothing changes on failure.
      Module1.bds(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToVolume()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only with a valid pointer.
      Module1.bdt(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToCondition()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The downcast check comes first, so a failed cast changes nothing.
      Module1.bdu(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToJacobian()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the null check.
      Module1.bdv(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToScaledJacobian()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first.
      Module1.bdw(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToShape()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only with a non-null pointer.
      Module1.bdx(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToRelativeSizeSquared()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the null check. The tet setting is untouched on failure.
      Module1.bdy(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToShapeAndSize()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after a successful downcast.
      Module1.bdz(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the tetrahedra.
    /// </summary>
    public unsafe void SetTetQualityMeasureToDistortion()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first, so no tet measure is changed.
      Module1.bea(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToEdgeRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the downcast check, so a failed check throws before the hexahedron
      // measure is changed.
      Module1.beb(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToMedAspectFrobenius()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only with a non-null pointer.
      Module1.bec(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToMaxAspectFrobenius()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the null check. A failed cast leaves the hex setting as it was.
      Module1.bed(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToMaxEdgeRatios()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after a successful downcast.
      Module1.bee(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToSkew()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The null check runs first, so this call never sees a null pointer.
      Module1.bef(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToTaper()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed cast throws before this line.
      Module1.beg(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToVolume()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only when the downcast succeeded.
      Module1.beh(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToStretch()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the check above. Nothing changes on failure.
      Module1.bei(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToDiagonal()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only with a valid pointer.
      Module1.bej(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToDimension()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The downcast check comes first, so a failed cast changes nothing.
      Module1.bek(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToOddy()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after the null check.
      Module1.bel(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToCondition()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first.
      Module1.bem(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToJacobian()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only with a non-null pointer.
      Module1.ben(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToScaledJacobian()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the null check. The hex setting is untouched on failure.
      Module1.beo(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToShear()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Reached only after a successful downcast.
      Module1.bep(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToShape()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The null check runs first.
      Module1.beq(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToRelativeSizeSquared()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed cast throws before this line.
      Module1.ber(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToShapeAndSize()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Runs only when the downcast succeeded.
      Module1.bes(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToShearAndSize()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // Guarded by the check above.
      Module1.bet(ptr);
    }

    /// <summary>
    /// Set/Get the quality measure of the hexahedra.
    /// </summary>
    public unsafe void SetHexQualityMeasureToDistortion()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // A failed downcast throws first, so no hex measure is changed.
      Module1.beu(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleArea(vtkCell cell)
    {
      // A null cell throws NullReferenceException here. A failed native cast throws
      // ApplicationException on the next line.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The double is returned exactly as computed natively, with no clamping or conversion here.
      return Module1.bez(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleEdgeRatio(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfa(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleAspectRatio(vtkCell cell)
    {
      // Throws on a null cell or a failed cast. There is no fallback value.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfb(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleRadiusRatio(vtkCell cell)
    {
      // A null cell throws NullReferenceException first.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfc(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleAspectFrobenius(vtkCell cell)
    {
      // Throws before the metric call when the cast yields null.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfd(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleMinAngle(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfe(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleMaxAngle(vtkCell cell)
    {
      // A failed cast throws ApplicationException rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bff(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleCondition(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfg(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleScaledJacobian(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfh(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleRelativeSizeSquared(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfi(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleShape(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfj(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleShapeAndSize(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfk(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// triangles.
    /// </summary>
    public static unsafe double TriangleDistortion(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfl(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadEdgeRatio(vtkCell cell)
    {
      // Static like the triangle metrics, so the quad measure chosen on a filter does not affect
      // it. A null cell throws here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfm(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadAspectRatio(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfn(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadRadiusRatio(vtkCell cell)
    {
      // A failed cast throws ApplicationException rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfo(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadMedAspectFrobenius(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfp(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadMaxAspectFrobenius(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfq(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadMinAngle(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfr(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadMaxEdgeRatios(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfs(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadSkew(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bft(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadTaper(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfu(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadWarpage(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfv(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadArea(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfw(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadStretch(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfx(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadMaxAngle(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfy(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadOddy(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bfz(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadCondition(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bga(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadJacobian(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgb(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadScaledJacobian(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgc(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadShear(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgd(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadShape(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bge(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadRelativeSizeSquared(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgf(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadShapeAndSize(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgg(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadShearAndSize(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgh(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// quadrilaterals.
    /// </summary>
    public static unsafe double QuadDistortion(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgi(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetEdgeRatio(vtkCell cell)
    {
      // Static, so it is independent of any filter's tet measure. A null cell throws here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgj(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetAspectRatio(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgk(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetRadiusRatio(vtkCell cell)
    {
      // A failed cast throws ApplicationException rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgl(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetAspectFrobenius(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgm(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetMinAngle(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgn(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetCollapseRatio(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgo(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetAspectBeta(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgp(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetAspectGamma(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgq(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetVolume(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgr(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetCondition(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgs(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetJacobian(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgt(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetScaledJacobian(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgu(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetShape(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgv(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetRelativeSizeSquared(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgw(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetShapeandSize(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgx(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// Tetrahedrons.
    /// </summary>
    public static unsafe double TetDistortion(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgy(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexEdgeRatio(vtkCell cell)
    {
      // Static, so it is independent of any filter's hex measure. A null cell throws here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bgz(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexMedAspectFrobenius(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bha(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexMaxAspectFrobenius(vtkCell cell)
    {
      // A failed cast throws ApplicationException rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhb(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexMaxEdgeRatio(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhc(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexSkew(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhd(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexTaper(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhe(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexVolume(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhf(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexStretch(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhg(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexDiagonal(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhh(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexDimension(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhi(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexOddy(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhj(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexCondition(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhk(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexJacobian(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhl(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexScaledJacobian(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhm(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexShear(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhn(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexShape(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bho(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexRelativeSizeSquared(vtkCell cell)
    {
      // The metric runs only on a non-null native cell.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhp(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexShapeAndSize(vtkCell cell)
    {
      // A null cell throws before any native call.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhq(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexShearAndSize(vtkCell cell)
    {
      // A failed cast throws rather than returning a default.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhr(ptr);
    }

    /// <summary>
    /// The following methods are to compute all quality metrics of
    /// hexahedrons.
    /// </summary>
    public static unsafe double HexDistortion(vtkCell cell)
    {
      // A null cell throws NullReferenceException here.
      global::vtkCell* ptr = Module1.bex((global::vtkObjectBase*)cell.GetNativePointer().ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.bhs(ptr);
    }

    /// <summary>
    /// The following 2 methods return ratio's and Volume's statistics
    /// </summary>
    public unsafe int GetRatio()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The int comes straight from the native filter with no conversion. A failed downcast throws
      // before it is read.
      return Module1.bev(ptr);
    }

    /// <summary>
    /// The following 2 methods return ratio's and Volume's statistics
    /// </summary>
    public unsafe int GetVolume()
    {
      global::vtkMeshQuality* ptr = Module1.bbz((global::vtkObjectBase*)m_instance.ToPointer());
      if ((IntPtr)ptr == IntPtr.Zero) throw new ApplicationException("Could not downcast pointer to native class.");
      // The int comes straight from the native filter with no conversion. A failed downcast throws
      // before it is read.
      return Module1.bew(ptr);
    }

    /// <summary>
    /// Creates a new native filter and attaches it to this wrapper. The base is chained with false
    /// first, and the native pointer is attached only afterwards through SetNativePointer.
    /// </summary>
    public unsafe vtkMeshQuality() : base(false)
    {
      // Stays false until SetNativePointer returns, so an exception from creation or from
      // attachment leaves it false for the finally block.
      bool memOwn = false;
      try
      {
        IntPtr p = new IntPtr(Module1.bey());
        SetNativePointer(p);
        memOwn = true;
      }
      finally
      {
        // If creation failed, the half-built wrapper is disposed before the exception leaves the
        // constructor, because the caller never receives a reference it could dispose.
        if (!memOwn)
        {
          // After this runs, the original exception keeps propagating. If Dispose itself throws,
          // that exception replaces the original one.
          Dispose(true);
        }
      }
    }

    /// <summary>
    /// Chains straight to the base and creates no native object here. The flag is forwarded
    /// unchanged.
    /// </summary>
    public vtkMeshQuality([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }
    /// <summary>
    /// Wraps an existing native pointer without creating one. bConst is forwarded to the base
    /// unchanged.
    /// </summary>
    public vtkMeshQuality(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }

    /// <summary>
    /// Releases the wrapper through the base class. The disposing flag is passed on unchanged, so
    /// the explicit path and the finalizer path both end in base.Dispose.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        // The empty try puts base.Dispose(true) inside a finally block, which a thread abort on
        // .NET Framework cannot interrupt partway through.
        try { }
        finally { base.Dispose(true); }
      }
      else base.Dispose(false);
    }
  }
}
