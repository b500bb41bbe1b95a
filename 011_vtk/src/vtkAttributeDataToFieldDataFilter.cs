/*
 * Wraps a native object through m_instance. Each method converts the pointer with Module1.so,
 * throws ApplicationException on a null result, and then calls one more Module1 routine. Beyond
 * the name, copy and cast methods, this class adds only the constructors and Dispose.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkAttributeDataToFieldDataFilter : vtkDataSetAlgorithm
    {
        public unsafe string GetClassName()
        {
            var her = Module1.so((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The class name is copied into a managed string, which is null if Module1.qj returns
            // zero.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.qj((global::vtkObjectBase*)her)));
        }

        public unsafe vtkAttributeDataToFieldDataFilter NewInstance()
        {
            var her = Module1.so((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The wrapper adopts the pointer from Module1.sp with bConst false.
            return new vtkAttributeDataToFieldDataFilter(new IntPtr((void*)Module1.sp(her)), false);
        }

        public static unsafe vtkAttributeDataToFieldDataFilter SafeDownCast(vtkObject o)
        {
            var her = Module1.py((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // A null o throws NullReferenceException from GetNativePointer, and a null Module1.py
            // result throws ApplicationException.
            return new vtkAttributeDataToFieldDataFilter(new IntPtr((void*)Module1.so((global::vtkObjectBase*)her)), false);
        }

        public unsafe vtkAttributeDataToFieldDataFilter() : base(false)
        {
            bool flag = false;
            try
            {
                this.SetNativePointer(new IntPtr((void*)Module1.sq()));
                flag = true;
            }
            finally
            {
                // flag becomes true only after SetNativePointer succeeds. Otherwise the base is
                // disposed and the exception propagates.
                if (!flag)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Forwards donothing to the base and does no native allocation.
        /// </summary>
        public vtkAttributeDataToFieldDataFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkAttributeDataToFieldDataFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Both branches forward the same value, which amounts to base.Dispose(disposing).
            if (disposing)
                base.Dispose(true);
            else
                base.Dispose(false);
        }
    }
}
