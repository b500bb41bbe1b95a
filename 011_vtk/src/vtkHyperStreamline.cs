/*
 * Exposes a native streamline filter to managed code; every method reads m_instance, downcasts it
 * to the native type, throws ApplicationException when the cast gives null, and forwards the
 * arguments to a Module1 function. The seed point can be given as a cell with parametric
 * coordinates or as a world position, and GetStartPosition copies the stored position back into a
 * managed array. The remaining setters take no arguments and choose the eigenvector and the
 * integration direction by which method is called.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkHyperStreamline : vtkPolyDataAlgorithm
    {
    public new unsafe string GetClassName() {
      IntPtr ptr0 = m_instance;
      // The downcast is done on each call, so the wrapper never forwards a pointer that does not
      // refer to this native type.
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
      IntPtr retnative = new IntPtr(ret);
      // The characters are copied into a managed string, leaving the native buffer untouched.
      return Marshal.PtrToStringAnsi(retnative);
    }
    public new unsafe vtkHyperStreamline NewInstance() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkHyperStreamline* ret = Module1.vtkHyperStreamline_NewInstance(native);
      IntPtr retnative = new IntPtr(ret);
      // The result is wrapped with bConst false, the flag used for every pointer this class wraps
      // itself.
      return new vtkHyperStreamline(retnative, false);
    }
    public static new unsafe vtkHyperStreamline SafeDownCast(vtkObject o) {
      IntPtr ptr0 = ((vtkObjectBase)o).GetNativePointer();
      global::vtkObject* obj = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (obj == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkHyperStreamline* ret = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)obj);
      IntPtr retnative = new IntPtr(ret);
      // The pointer returned by this second cast is wrapped exactly as it comes back.
      return new vtkHyperStreamline(retnative, false);
    }
    /// <summary>
    /// Seeds by cell: cellId and subId select the cell and r, s and t are parametric coordinates
    /// inside it; all five values are forwarded unchanged with no range check on the managed side.
    /// </summary>
    public unsafe void SetStartLocation(int cellId, int subId, double r, double s, double t) {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetStartLocation(native, cellId, subId, r, s, t);
    }
    /// <summary>
    /// Seeds by position: x, y and z are forwarded as three separate doubles.
    /// </summary>
    public unsafe void SetStartPosition(double x, double y, double z) {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetStartPosition(native, x, y, z);
    }
    public unsafe double[] GetStartPosition() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The native call returns only a pointer, with no length.
      double* ret = Module1.vtkHyperStreamline_GetStartPosition(native);
      // The length is fixed at 3, one slot for each of x, y and z, matching the three values
      // SetStartPosition takes.
      UInt32 len = 3;
      double[] retarr = new double[len];
      // The values are copied element by element into a new managed array, so later native changes
      // do not alter it; after SetStartPosition(1, 2, 3) the array is {1, 2, 3}.
      for (UInt32 i = 0 ; i < len ; ++i) { retarr[i] = ret[i];}
      return retarr;
    }
    /// <summary>
    /// The eigenvector is chosen by which of the three SetIntegrationEigenvectorTo methods is
    /// called; none of them takes an argument.
    /// </summary>
    public unsafe void SetIntegrationEigenvectorToMajor() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetIntegrationEigenvectorToMajor(native);
    }
    public unsafe void SetIntegrationEigenvectorToMedium() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetIntegrationEigenvectorToMedium(native);
    }
    public unsafe void SetIntegrationEigenvectorToMinor() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetIntegrationEigenvectorToMinor(native);
    }
    /// <summary>
    /// The Integrate…Eigenvector methods call their own native entry points, separate from the
    /// SetIntegrationEigenvectorTo setters above, and like them take no argument.
    /// </summary>
    public unsafe void IntegrateMajorEigenvector() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_IntegrateMajorEigenvector(native);
    }
    public unsafe void IntegrateMediumEigenvector() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_IntegrateMediumEigenvector(native);
    }
    public unsafe void IntegrateMinorEigenvector() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_IntegrateMinorEigenvector(native);
    }
    /// <summary>
    /// The direction is chosen by calling one of three methods: forward, backward, or both
    /// directions.
    /// </summary>
    public unsafe void SetIntegrationDirectionToForward() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetIntegrationDirectionToForward(native);
    }
    public unsafe void SetIntegrationDirectionToBackward() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetIntegrationDirectionToBackward(native);
    }
    /// <summary>
    /// This selects the third direction option, integrating both ways from the seed.
    /// </summary>
    public unsafe void SetIntegrationDirectionToIntegrateBothDirections() {
      IntPtr ptr0 = m_instance;
      global::vtkHyperStreamline* native = Module1.vtkHyperStreamline_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkHyperStreamline_SetIntegrationDirectionToIntegrateBothDirections(native);
    }
    public unsafe vtkHyperStreamline() : base(false)
    {
      bool success = false;
      try {
      // If New or SetNativePointer throws, success remains false and the finally block calls
      // base.Dispose(true) before the exception propagates.
      IntPtr ptr0 = new IntPtr(Module1.vtkHyperStreamline_New());
      SetNativePointer(ptr0);
      success = true;
      } finally {
      if (!success) {
      base.Dispose(true);
      }
      }
    }
    public vtkHyperStreamline([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer without creating a new native object; bConst is passed to
    /// the base as given.
    /// </summary>
    public vtkHyperStreamline(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): base(native, bConst)
    {
    }
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Either branch forwards the same flag to the base, so this override acts as
      // base.Dispose(disposing).
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
