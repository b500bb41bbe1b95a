namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native representation of a widget that sets one value, the representation that vtkContinuousValueWidget takes and hands back.
    /// </summary>
    public class vtkContinuousValueWidgetRepresentation : vtkWidgetRepresentation
    {
        public vtkContinuousValueWidgetRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkContinuousValueWidgetRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
