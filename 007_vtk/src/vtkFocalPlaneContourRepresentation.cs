namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native contour representation bound to the focal plane, the base of vtkOrientedGlyphFocalPlaneContourRepresentation.
    /// </summary>
    public class vtkFocalPlaneContourRepresentation : vtkContourRepresentation
    {
        public vtkFocalPlaneContourRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkFocalPlaneContourRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
