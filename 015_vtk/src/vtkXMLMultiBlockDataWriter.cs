namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native XML writer of multi-block data, the base of vtkXMLPMultiBlockDataWriter.
    /// </summary>
    public class vtkXMLMultiBlockDataWriter : vtkXMLWriter
    {
        public vtkXMLMultiBlockDataWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkXMLMultiBlockDataWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
