namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native controller that joins two processes over a socket; vtkDuplicatePolyData hands one back.
    /// </summary>
    public class vtkSocketController : vtkMultiProcessController
    {
        public vtkSocketController([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkSocketController(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
