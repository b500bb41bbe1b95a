/*
 * Wraps a native object through m_instance. Each method converts the pointer with Module1.sr,
 * throws ApplicationException on a null result, then calls a second Module1 routine. Construction
 * either allocates through Module1.st, skips allocation, or adopts a given pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkAxes : vtkPolyDataAlgorithm
    {
        public unsafe string GetClassName()
        {
            var her = Module1.sr((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The class name is copied into a managed string, which is null if Module1.qj returns
            // zero.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.qj((global::vtkObjectBase*)her)));
        }

        public unsafe vtkAxes NewInstance()
        {
            var her = Module1.sr((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The wrapper adopts the pointer from Module1.ss with bConst false.
            return new vtkAxes(new IntPtr((void*)Module1.ss(her)), false);
        }

        public static unsafe vtkAxes SafeDownCast(vtkObject o)
        {
            var her = Module1.py((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // Both Module1.py and Module1.sr run before the wrapper is built, and a null from
            // Module1.py throws first.
            return new vtkAxes(new IntPtr((void*)Module1.sr((global::vtkObjectBase*)her)), false);
        }

        public unsafe vtkAxes() : base(false)
        {
            bool flag = false;
            try
            {
                this.SetNativePointer(new IntPtr((void*)Module1.st()));
                flag = true;
            }
            finally
            {
                // A throw from Module1.st or SetNativePointer leaves flag false, so the base is
                // disposed and the exception still propagates.
                if (!flag)
                    base.Dispose(true);
            }
        }

        public vtkAxes([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing pointer, passing bConst to the base unchanged.
        /// </summary>
        public vtkAxes(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Both branches pass the same value, so this acts as base.Dispose(disposing).
            if (disposing)
                base.Dispose(true);
            else
                base.Dispose(false);
        }
    }
}
