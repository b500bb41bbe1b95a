/*
 * Exposes a native vtkOBBDicer to managed code through the pointer in m_instance. GetClassName and
 * NewInstance convert it with Module1.bkp and throw ApplicationException on a null result. New
 * native objects come from the default constructor through Module1.bkr, while NewInstance and
 * SafeDownCast wrap pointers they obtain with the (IntPtr, bool) constructor.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// GetClassName, NewInstance and SafeDownCast hide the vtkDicer versions with new, so a call
    /// through a vtkDicer reference runs the base method instead.
    /// </summary>
    public class vtkOBBDicer : vtkDicer
    {

        public new string GetClassName()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOBBDicer* pNative = global::Module1.bkp((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)pNative));
                // PtrToStringAnsi copies the text into a fresh managed string and returns null for
                // a zero pointer.
                return Marshal.PtrToStringAnsi(ret);
            }
        }
        public new vtkOBBDicer NewInstance() {
            global::System.IntPtr m_ptr = m_instance;
            unsafe {
                global::vtkOBBDicer* pNative = global::Module1.bkp((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.bkq(pNative));
                return new vtkOBBDicer(ret, false);
            }
        }
        /// <summary>
        /// Starts from o rather than m_instance: a null o throws NullReferenceException at
        /// GetNativePointer, and a null result from Module1.py throws ApplicationException.
        /// </summary>
        public static new vtkOBBDicer SafeDownCast(vtkObject o)
        {
            global::System.IntPtr o_native_ptr = o.GetNativePointer();

            unsafe
            {
                global::vtkObject* o_native = global::Module1.py((global::vtkObjectBase*) o_native_ptr.ToPointer());
                if (o_native == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkOBBDicer* pNative = global::Module1.bkp((global::vtkObjectBase*)o_native);

                global::System.IntPtr ret = new global::System.IntPtr(pNative);
                return new vtkOBBDicer(ret, false);
            }
        }
        /// <summary>
        /// If Module1.bkr or SetNativePointer throws, ctorSuccessful stays false and the finally
        /// block disposes the wrapper before the exception leaves the constructor.
        /// </summary>
        public vtkOBBDicer() : base(false)
        {
            bool ctorSuccessful = false;
            try{
                unsafe
                {
                    global::System.IntPtr new_inst = new global::System.IntPtr(global::Module1.bkr());
                    base.SetNativePointer(new_inst);
                    ctorSuccessful = true;
                }
            } finally {
                if (!ctorSuccessful) {
                    base.Dispose(true);
                }
            }
        }
        public vtkOBBDicer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        public vtkOBBDicer(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Only forwards to the base: disposing true goes through a finally around an empty try,
        /// and disposing false calls base.Dispose(false) directly.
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
