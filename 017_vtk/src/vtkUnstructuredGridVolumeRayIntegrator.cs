namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native base of the ray integrators of unstructured-grid volumes (homogeneous, linear, pre-integration).
    /// </summary>
    public class vtkUnstructuredGridVolumeRayIntegrator : vtkObject
    {
        public vtkUnstructuredGridVolumeRayIntegrator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkUnstructuredGridVolumeRayIntegrator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
