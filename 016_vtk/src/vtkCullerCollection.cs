namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Collection wrapper over the native list of cullers that vtkRenderer.GetCullers hands back.
    /// </summary>
    public class vtkCullerCollection : vtkCollection
    {
        public vtkCullerCollection([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkCullerCollection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
