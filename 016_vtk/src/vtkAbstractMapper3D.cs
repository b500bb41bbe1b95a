namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native base of the mappers of 3D data (vtkMapper, vtkAbstractVolumeMapper). The wrappers derive from it and vtkLODProp3D hands one back; it adds no members of its own.
    /// </summary>
    public class vtkAbstractMapper3D : vtkAbstractMapper
    {
        public vtkAbstractMapper3D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkAbstractMapper3D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
