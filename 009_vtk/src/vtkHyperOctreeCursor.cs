/*
 * Wraps a native hyper-octree cursor so managed code can hold one and hand it to vtkHyperOctree's
 * SubdivideLeaf, CollapseTerminalNode and point-fetching methods, which read its native pointer.
 * Each instance method casts the stored m_instance pointer to the native cursor type, throws
 * ApplicationException if that pointer is zero, and forwards the call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public unsafe class vtkHyperOctreeCursor : vtkObject
    {
        public new string GetClassName()
        {
            global::vtkHyperOctreeCursor* cppCall = (global::vtkHyperOctreeCursor*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The native class name arrives as a char pointer and is copied into a new managed
            // string as null-terminated ANSI text.
            sbyte* tempReturn0 = cppCall->GetClassName();
            IntPtr stringReturn0 = new IntPtr(tempReturn0);
            return Marshal.PtrToStringAnsi(stringReturn0);
        }

        public vtkHyperOctreeCursor NewInstance()
        {
            global::vtkHyperOctreeCursor* cppCall = (global::vtkHyperOctreeCursor*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreeCursor* tempReturn0 = cppCall->NewInstance();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            // The returned native pointer is wrapped with bConst false, the same flag the other
            // wrapping methods in this document pass.
            vtkHyperOctreeCursor ret0 = new vtkHyperOctreeCursor(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Passes false to the base constructor, then creates the native object; if New or
        /// SetNativePointer throws, success stays false and the finally block disposes the
        /// half-built wrapper before the exception propagates.
        /// </summary>
        public vtkHyperOctreeCursor() : base(false)
        {
            bool success = false;
            try
            {
                IntPtr native = new IntPtr(Native.vtkHyperOctreeCursor_New());
                this.SetNativePointer(native);
                success = true;
            }
            finally
            {
                if (!success)
                {
                    this.Dispose(true);
                }
            }
        }

        public vtkHyperOctreeCursor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkHyperOctreeCursor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void MarshalDispose()
        {
        }

        /// <summary>
        /// Nothing of its own needs releasing here, so both branches forward the disposing flag
        /// unchanged to the base class.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                base.Dispose(true);
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
