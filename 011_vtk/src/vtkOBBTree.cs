/*
 * Gives managed code a handle on a native vtkOBBTree: each instance method converts m_instance
 * with Module1.bks and throws ApplicationException on a null result before forwarding. The default
 * constructor obtains its native object from Module1.bku. NewInstance and SafeDownCast wrap the
 * pointers they get through the (IntPtr, bool) constructor, which makes no Module1.bku call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// The new modifiers on GetClassName, NewInstance and SafeDownCast hide rather than override
    /// the vtkAbstractCellLocator members, so the static type of the reference decides which one
    /// runs.
    /// </summary>
    public class vtkOBBTree : vtkAbstractCellLocator
    {

        public new string GetClassName()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOBBTree* pNative = global::Module1.bks((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)pNative));
                // Marshal.PtrToStringAnsi copies up to the first zero byte into a fresh managed
                // string and returns null for a zero pointer.
                return Marshal.PtrToStringAnsi(ret);
            }
        }
        public new vtkOBBTree NewInstance() {
            global::System.IntPtr m_ptr = m_instance;
            unsafe {
                global::vtkOBBTree* pNative = global::Module1.bks((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                // Module1.bkt receives the converted pointer, and its result is wrapped with
                // bConst false as a separate managed object.
                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.bkt(pNative));
                return new vtkOBBTree(ret, false);
            }
        }
        /// <summary>
        /// Works from o's own native pointer: a null o throws NullReferenceException, and a null
        /// from Module1.py throws ApplicationException before Module1.bks is reached.
        /// </summary>
        public static new vtkOBBTree SafeDownCast(vtkObject o)
        {
            global::System.IntPtr o_native_ptr = o.GetNativePointer();

            unsafe
            {
                global::vtkObject* o_native = global::Module1.py((global::vtkObjectBase*) o_native_ptr.ToPointer());
                if (o_native == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkOBBTree* pNative = global::Module1.bks((global::vtkObjectBase*)o_native);

                global::System.IntPtr ret = new global::System.IntPtr(pNative);
                return new vtkOBBTree(ret, false);
            }
        }
        /// <summary>
        /// ctorSuccessful turns true only after SetNativePointer returns, so a throw from
        /// Module1.bku or SetNativePointer makes the finally block dispose the wrapper before the
        /// exception propagates.
        /// </summary>
        public vtkOBBTree() : base(false)
        {
            bool ctorSuccessful = false;
            try{
                unsafe
                {
                    global::System.IntPtr new_inst = new global::System.IntPtr(global::Module1.bku());
                    base.SetNativePointer(new_inst);
                    ctorSuccessful = true;
                }
            } finally {
                if (!ctorSuccessful) {
                    base.Dispose(true);
                }
            }
        }
        public vtkOBBTree([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        public vtkOBBTree(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Adds no cleanup of its own; each branch ends in the matching base.Dispose call.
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
