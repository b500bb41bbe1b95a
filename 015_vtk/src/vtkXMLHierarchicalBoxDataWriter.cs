namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native XML writer of hierarchical box data, the base of vtkXMLPHierarchicalBoxDataWriter.
    /// </summary>
    public class vtkXMLHierarchicalBoxDataWriter : vtkXMLWriter
    {
        public vtkXMLHierarchicalBoxDataWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkXMLHierarchicalBoxDataWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
