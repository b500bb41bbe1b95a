namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Collection wrapper over the native list of 3D props that vtkAssembly.GetParts and the pickers hand back.
    /// </summary>
    public class vtkProp3DCollection : vtkPropCollection
    {
        public vtkProp3DCollection([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkProp3DCollection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
