/*
 * Managed wrapper whose default constructor creates a native internals object and attaches it,
 * disposing the base if that fails; the other two constructors and Dispose only forward to
 * vtkObject.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace vtk
{

    public partial class vtkGraphInternals : vtkObject
    {

        public vtkGraphInternals()
            : base(false)
        {
            // Set only after SetNativePointer returns, so the finally block can tell a thrown
            // exception from normal completion.
            bool success = false;
            try
            {
                IntPtr ret = vtkGraphInternals_vtkGraphInternals_49();
                SetNativePointer(ret);
                success = true;
            }
            finally
            {
                if (!success)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkGraphInternals([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkGraphInternals(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }

    }
}
