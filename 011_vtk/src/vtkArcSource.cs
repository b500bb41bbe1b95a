/*
 * Wraps a native object reached through the base class's m_instance pointer. Each method converts
 * that pointer with Module1.ri and throws ApplicationException if the result is null, then passes
 * the result to another Module1 routine. The constructors either create a native object, skip
 * creation, or adopt an existing pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkArcSource : vtkPolyDataAlgorithm
    {
        public unsafe string GetClassName()
        {
            var her = Module1.ri((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // PtrToStringAnsi copies the native ANSI text into a new managed string, and it
            // returns null when the pointer is zero.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.qj((global::vtkObjectBase*)her)));
        }

        public unsafe vtkArcSource NewInstance()
        {
            var her = Module1.ri((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The returned wrapper takes the pointer from Module1.rj with bConst set to false.
            return new vtkArcSource(new IntPtr((void*)Module1.rj(her)), false);
        }

        public static unsafe vtkArcSource SafeDownCast(vtkObject o)
        {
            var her = Module1.py((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The check happens before the second conversion, so a failed Module1.py result raises
            // an exception rather than returning null.
            return new vtkArcSource(new IntPtr((void*)Module1.ri((global::vtkObjectBase*)her)), false);
        }

        public unsafe vtkArcSource() : base(false)
        {
            bool flag = false;
            try
            {
                this.SetNativePointer(new IntPtr((void*)Module1.rk()));
                flag = true;
            }
            finally
            {
                // flag turns true only after SetNativePointer returns. If Module1.rk or
                // SetNativePointer throws, the partly built wrapper is disposed and the exception
                // still propagates.
                if (!flag)
                    base.Dispose(true);
            }
        }

        public vtkArcSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkArcSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Both branches pass the same value, so this override acts like
            // base.Dispose(disposing).
            if (disposing)
                base.Dispose(true);
            else
                base.Dispose(false);
        }
    }
}
