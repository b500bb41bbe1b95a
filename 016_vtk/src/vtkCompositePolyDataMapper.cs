namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native mapper of composite polygon data, the base of vtkHierarchicalPolyDataMapper.
    /// </summary>
    public class vtkCompositePolyDataMapper : vtkMapper
    {
        public vtkCompositePolyDataMapper([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkCompositePolyDataMapper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
