namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native base of the geometry mappers (vtkPolyDataMapper). vtkMapperCollection, vtkLODActor and vtkLODProp3D take and hand back mappers as this class.
    /// </summary>
    public class vtkMapper : vtkAbstractMapper3D
    {
        public vtkMapper([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkMapper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
