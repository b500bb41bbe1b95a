namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native base of the pickers (vtkAbstractPropPicker, vtkWorldPointPicker).
    /// </summary>
    public class vtkAbstractPicker : vtkObject
    {
        public vtkAbstractPicker([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkAbstractPicker(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
