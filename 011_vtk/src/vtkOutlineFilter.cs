/*
 * Forwards calls from managed code to a native vtkOutlineFilter stored in m_instance. Each
 * instance method runs that pointer through Module1.bld and raises ApplicationException on null
 * before calling on. The parameterless constructor gets its native object from Module1.blf, while
 * the (IntPtr, bool) constructor only wraps a pointer it is given.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// The new modifier on GetClassName, NewInstance and SafeDownCast hides the
    /// vtkPolyDataAlgorithm members, so calls through a base-typed reference do not reach these.
    /// </summary>
    public class vtkOutlineFilter : vtkPolyDataAlgorithm
    {

        public new string GetClassName()
        {
            global::System.IntPtr m_ptr = m_instance;
            unsafe
            {
                global::vtkOutlineFilter* pNative = global::Module1.bld((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)pNative));
                // The string is copied into managed memory by Marshal.PtrToStringAnsi; a zero
                // pointer comes back as null.
                return Marshal.PtrToStringAnsi(ret);
            }
        }
        public new vtkOutlineFilter NewInstance() {
            global::System.IntPtr m_ptr = m_instance;
            unsafe {
                global::vtkOutlineFilter* pNative = global::Module1.bld((global::vtkObjectBase*)m_ptr.ToPointer());
                if (pNative == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                // The Module1.ble result is wrapped with bConst false as a separate wrapper.
                global::System.IntPtr ret = new global::System.IntPtr(global::Module1.ble(pNative));
                return new vtkOutlineFilter(ret, false);
            }
        }
        /// <summary>
        /// Converts o's pointer, not this object's: a null o fails in GetNativePointer, and a null
        /// from Module1.py throws ApplicationException.
        /// </summary>
        public static new vtkOutlineFilter SafeDownCast(vtkObject o)
        {
            global::System.IntPtr o_native_ptr = o.GetNativePointer();

            unsafe
            {
                global::vtkObject* o_native = global::Module1.py((global::vtkObjectBase*) o_native_ptr.ToPointer());
                if (o_native == null) {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkOutlineFilter* pNative = global::Module1.bld((global::vtkObjectBase*)o_native);

                global::System.IntPtr ret = new global::System.IntPtr(pNative);
                return new vtkOutlineFilter(ret, false);
            }
        }
        /// <summary>
        /// A failure in Module1.blf or SetNativePointer leaves ctorSuccessful false, so the finally
        /// block disposes the wrapper as the exception leaves.
        /// </summary>
        public vtkOutlineFilter() : base(false)
        {
            bool ctorSuccessful = false;
            try{
                unsafe
                {
                    global::System.IntPtr new_inst = new global::System.IntPtr(global::Module1.blf());
                    base.SetNativePointer(new_inst);
                    ctorSuccessful = true;
                }
            } finally {
                if (!ctorSuccessful) {
                    base.Dispose(true);
                }
            }
        }
        public vtkOutlineFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        public vtkOutlineFilter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Adds no cleanup of its own; both branches end in the matching base.Dispose call.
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
