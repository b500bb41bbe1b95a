/*
 * Binds a managed object to a native vtkOutlineCornerFilter held in m_instance. GetClassName and
 * NewInstance convert that pointer with Module1.bkx and throw ApplicationException when the result
 * is null. The static SafeDownCast runs the same conversion on another object's pointer, and the
 * parameterless constructor obtains its native object from Module1.bkz.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// Hides vtkPolyDataAlgorithm's GetClassName, NewInstance and SafeDownCast with new, so a
    /// vtkPolyDataAlgorithm-typed reference still calls the base versions.
    /// </summary>
    public class vtkOutlineCornerFilter : vtkPolyDataAlgorithm
    {

        public new string GetClassName()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOutlineCornerFilter* pNative = global::Module1.bkx((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)pNative));
                return Marshal.PtrToStringAnsi(ret);
            }
        }
        /// <summary>
        /// The pointer from Module1.bky goes to the (IntPtr, bool) constructor with bConst false,
        /// giving a second wrapper separate from this one.
        /// </summary>
        public new vtkOutlineCornerFilter NewInstance() {
            global::System.IntPtr m_ptr = m_instance;
            unsafe {
                global::vtkOutlineCornerFilter* pNative = global::Module1.bkx((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.bky(pNative));
                return new vtkOutlineCornerFilter(ret, false);
            }
        }
        /// <summary>
        /// Static, so m_instance plays no part: o must be non-null for GetNativePointer, and a null
        /// from Module1.py ends the call with ApplicationException.
        /// </summary>
        public static new vtkOutlineCornerFilter SafeDownCast(vtkObject o)
        {
            global::System.IntPtr o_native_ptr = o.GetNativePointer();

            unsafe
            {
                global::vtkObject* o_native = global::Module1.py((global::vtkObjectBase*) o_native_ptr.ToPointer());
                if (o_native == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkOutlineCornerFilter* pNative = global::Module1.bkx((global::vtkObjectBase*)o_native);

                global::System.IntPtr ret = new global::System.IntPtr(pNative);
                return new vtkOutlineCornerFilter(ret, false);
            }
        }
        /// <summary>
        /// The finally block disposes the wrapper only when Module1.bkz or SetNativePointer throws,
        /// since ctorSuccessful is set just after both succeed.
        /// </summary>
        public vtkOutlineCornerFilter() : base(false)
        {
            bool ctorSuccessful = false;
            try{
                unsafe
                {
                    global::System.IntPtr new_inst = new global::System.IntPtr(global::Module1.bkz());
                    base.SetNativePointer(new_inst);
                    ctorSuccessful = true;
                }
            } finally {
                if (!ctorSuccessful) {
                    base.Dispose(true);
                }
            }
        }
        public vtkOutlineCornerFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        public vtkOutlineCornerFilter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// With disposing true, base.Dispose(true) sits in a finally after an empty try; with
        /// disposing false, base.Dispose(false) is called straight away.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try
                {
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(false);
            }
        }
	}


}
