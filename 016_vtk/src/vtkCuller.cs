namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native base of the cullers that a renderer holds (vtkFrustumCoverageCuller).
    /// </summary>
    public class vtkCuller : vtkObject
    {
        public vtkCuller([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkCuller(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
