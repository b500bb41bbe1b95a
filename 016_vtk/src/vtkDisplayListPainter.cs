namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native painter that keeps drawing commands in a display list, the base of vtkOpenGLDisplayListPainter.
    /// </summary>
    public class vtkDisplayListPainter : vtkPainter
    {
        public vtkDisplayListPainter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkDisplayListPainter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
