namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native picker of a screen rectangle, the base of vtkRenderedAreaPicker.
    /// </summary>
    public class vtkAreaPicker : vtkAbstractPropPicker
    {
        public vtkAreaPicker([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkAreaPicker(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
