/*
 * Drives a native vtkOutlineSource through the pointer in m_instance. Every instance method
 * converts that pointer with Module1.blg, throws ApplicationException on a null result and then
 * calls one Module1 entry point. SetBoxTypeToAxisAligned and SetBoxTypeToOriented take no
 * arguments and call Module1.bli and Module1.blj respectively. Dispose with disposing true runs
 * ReleaseManagedMembers before handing over to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// GetClassName, NewInstance and SafeDownCast hide the vtkPolyDataAlgorithm members with new
    /// instead of overriding them.
    /// </summary>
    public class vtkOutlineSource : vtkPolyDataAlgorithm
    {

        public new string GetClassName()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOutlineSource* pNative = global::Module1.blg((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)pNative));
                return Marshal.PtrToStringAnsi(ret);
            }
        }
        public new vtkOutlineSource NewInstance() {
            global::System.IntPtr m_ptr = m_instance;
            unsafe {
                global::vtkOutlineSource* pNative = global::Module1.blg((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                // The Module1.blh result is wrapped with bConst false, separate from this wrapper.
                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.blh(pNative));
                return new vtkOutlineSource(ret, false);
            }
        }
        /// <summary>
        /// A null o throws NullReferenceException at GetNativePointer; a null from Module1.py
        /// throws ApplicationException.
        /// </summary>
        public static new vtkOutlineSource SafeDownCast(vtkObject o)
        {
            global::System.IntPtr o_native_ptr = o.GetNativePointer();

            unsafe
            {
                global::vtkObject* o_native = global::Module1.py((global::vtkObjectBase*) o_native_ptr.ToPointer());
                if (o_native == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkOutlineSource* pNative = global::Module1.blg((global::vtkObjectBase*)o_native);

                global::System.IntPtr ret = new global::System.IntPtr(pNative);
                return new vtkOutlineSource(ret, false);
            }
        }
        /// <summary>
        /// Keeps no managed state: the call goes to Module1.bli with the converted pointer, and a
        /// derived vtkOutlineCornerSource reaches this same code.
        /// </summary>
        public void SetBoxTypeToAxisAligned()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOutlineSource* pNative = global::Module1.blg((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::Module1.bli(pNative);
            }
        }
        /// <summary>
        /// Same shape as SetBoxTypeToAxisAligned, but calls Module1.blj.
        /// </summary>
        public void SetBoxTypeToOriented()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOutlineSource* pNative = global::Module1.blg((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::Module1.blj(pNative);
            }
        }
        /// <summary>
        /// ctorSuccessful is set only after Module1.blk and SetNativePointer both return, so a
        /// failure in either makes the finally block dispose the wrapper.
        /// </summary>
        public vtkOutlineSource() : base(false)
        {
            bool ctorSuccessful = false;
            try{
                unsafe
                {
                    global::System.IntPtr new_inst = new global::System.IntPtr(global::Module1.blk());
                    base.SetNativePointer(new_inst);
                    ctorSuccessful = true;
                }
            } finally {
                if (!ctorSuccessful) {
                    base.Dispose(true);
                }
            }
        }
        public vtkOutlineSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        public vtkOutlineSource(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Holds no statements; Dispose(true) calls it before base.Dispose(true), and since it is
        /// private, derived classes reach it only through that Dispose.
        /// </summary>
        private void ReleaseManagedMembers(){
        }
        /// <summary>
        /// The try/finally makes base.Dispose(true) run even if ReleaseManagedMembers throws;
        /// disposing false skips ReleaseManagedMembers and calls base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try
                {
                    ReleaseManagedMembers();
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(false);
            }
        }
	}


}
