namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Wrapper over the native reader of Exodus files, the base of vtkPExodusReader.
    /// </summary>
    public class vtkExodusReader : vtkUnstructuredGridAlgorithm
    {
        public vtkExodusReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkExodusReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
    }
}
