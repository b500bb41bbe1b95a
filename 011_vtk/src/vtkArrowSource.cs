/*
 * Wraps a native object through m_instance. Each method converts that pointer with Module1.sh,
 * throws ApplicationException on a null result, then calls a second Module1 routine. The
 * constructors create, skip, or adopt the native object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkArrowSource : vtkPolyDataAlgorithm
    {
        public unsafe string GetClassName()
        {
            var her = Module1.sh((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The class name is copied into a managed string, which is null if Module1.qj returns
            // zero.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.qj((global::vtkObjectBase*)her)));
        }

        public unsafe vtkArrowSource NewInstance()
        {
            var her = Module1.sh((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The wrapper adopts the pointer from Module1.si with bConst false.
            return new vtkArrowSource(new IntPtr((void*)Module1.si(her)), false);
        }

        public static unsafe vtkArrowSource SafeDownCast(vtkObject o)
        {
            var her = Module1.py((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // A failed Module1.py result throws instead of producing a wrapper around a null
            // pointer.
            return new vtkArrowSource(new IntPtr((void*)Module1.sh((global::vtkObjectBase*)her)), false);
        }

        public unsafe vtkArrowSource() : base(false)
        {
            bool flag = false;
            try
            {
                this.SetNativePointer(new IntPtr((void*)Module1.sj()));
                flag = true;
            }
            finally
            {
                // flag stays false if Module1.sj or SetNativePointer throws, so the base is
                // disposed and the exception still propagates.
                if (!flag)
                    base.Dispose(true);
            }
        }

        public vtkArrowSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkArrowSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
