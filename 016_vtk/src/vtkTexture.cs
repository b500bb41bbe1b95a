namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native texture map that vtkProperty and vtkLODProp3D take and hand back; vtkOpenGLTexture derives from it.
    /// </summary>
    public class vtkTexture : vtkImageAlgorithm
    {
        public vtkTexture([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkTexture(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
