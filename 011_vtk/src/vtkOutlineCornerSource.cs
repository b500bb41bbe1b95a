/*
 * Holds a native vtkOutlineCornerSource through m_instance. GetClassName and NewInstance convert
 * it with Module1.bla and throw ApplicationException on a null result. Because the class derives
 * from vtkOutlineSource, the inherited SetBoxTypeToAxisAligned and SetBoxTypeToOriented also act
 * on this object, converting m_instance through Module1.blg instead.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// Only GetClassName, NewInstance and SafeDownCast are redeclared, each hiding the
    /// vtkOutlineSource member with new.
    /// </summary>
    public class vtkOutlineCornerSource : vtkOutlineSource
    {

        public new string GetClassName()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOutlineCornerSource* pNative = global::Module1.bla((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)pNative));
                // The returned char pointer is copied by Marshal.PtrToStringAnsi; a zero pointer
                // yields null.
                return Marshal.PtrToStringAnsi(ret);
            }
        }
        /// <summary>
        /// Module1.blb is given the converted pointer and its result is wrapped with bConst false,
        /// so this wrapper and the returned one are different managed objects.
        /// </summary>
        public new vtkOutlineCornerSource NewInstance() {
            global::System.IntPtr m_ptr = m_instance;
            unsafe {
                global::vtkOutlineCornerSource* pNative = global::Module1.bla((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.blb(pNative));
                return new vtkOutlineCornerSource(ret, false);
            }
        }
        /// <summary>
        /// Needs a non-null o; a null from Module1.py throws ApplicationException, otherwise the
        /// Module1.bla result is wrapped.
        /// </summary>
        public static new vtkOutlineCornerSource SafeDownCast(vtkObject o)
        {
            global::System.IntPtr o_native_ptr = o.GetNativePointer();

            unsafe
            {
                global::vtkObject* o_native = global::Module1.py((global::vtkObjectBase*) o_native_ptr.ToPointer());
                if (o_native == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkOutlineCornerSource* pNative = global::Module1.bla((global::vtkObjectBase*)o_native);

                global::System.IntPtr ret = new global::System.IntPtr(pNative);
                return new vtkOutlineCornerSource(ret, false);
            }
        }
        /// <summary>
        /// base(false) defers native creation until Module1.blc supplies the pointer; if that call
        /// or SetNativePointer throws, the finally block disposes the wrapper.
        /// </summary>
        public vtkOutlineCornerSource() : base(false)
        {
            bool ctorSuccessful = false;
            try{
                unsafe
                {
                    global::System.IntPtr new_inst = new global::System.IntPtr(global::Module1.blc());
                    base.SetNativePointer(new_inst);
                    ctorSuccessful = true;
                }
            } finally {
                if (!ctorSuccessful) {
                    base.Dispose(true);
                }
            }
        }
        public vtkOutlineCornerSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        public vtkOutlineCornerSource(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// base.Dispose(true) here is the vtkOutlineSource override, which runs its
        /// ReleaseManagedMembers before going further up; disposing false skips that step.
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
