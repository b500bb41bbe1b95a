/*
 * Wraps a native heap object, exposing only Reset and StringDup on top of the vtkObject base. Each
 * method downcasts m_instance to the native heap type, throws ApplicationException on null, and
 * then calls the matching NativeMethods entry point. StringDup is the one method with marshaling
 * work. It copies the managed string into a temporary unmanaged ANSI buffer and passes it to the
 * native heap. It then frees that buffer and turns the pointer returned by the native call into a
 * new managed string.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHeap : vtkObject
    {
        public unsafe string GetClassName()
        {
            // A null downcast means m_instance is not a native heap, so the method throws before
            // asking for the class name.
            var ptr = NativeMethods.vtkHeap_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkObjectBase_GetClassName(ptr);
            var stringRetVal = new System.IntPtr(ptrRet);

            return Marshal.PtrToStringAnsi(stringRetVal);
        }

        public unsafe vtkHeap NewInstance()
        {
            var ptr = NativeMethods.vtkHeap_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkHeap_NewInstance(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkHeap(ret, false);
        }

        /// <summary>
        /// The first cast checks o as a native vtkObject and the second narrows it to the heap
        /// type. A null o throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe vtkHeap SafeDownCast(vtkObject o)
        {
            var ptr = NativeMethods.vtkObject_Downcast(o.GetNativePointer().ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkHeap_Downcast(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkHeap(ret, false);
        }

        /// <summary>
        /// Has no managed counterpart to reset, because everything the heap holds lives on the
        /// native side.
        /// </summary>
        public unsafe void Reset()
        {
            var ptr = NativeMethods.vtkHeap_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkHeap_Reset(ptr);
        }

        public unsafe string StringDup(string str)
        {
            // StringToHGlobalAnsi allocates unmanaged memory for an ANSI copy of str. That memory
            // belongs to this method until FreeHGlobal below.
            var stringVal1 = Marshal.StringToHGlobalAnsi(str);
            var char1 = (sbyte*)stringVal1.ToPointer();
            var ptr = NativeMethods.vtkHeap_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkHeap_StringDup(ptr, char1);
            // The temporary buffer is released as soon as the native call returns. The result
            // below is read from the pointer the native call gave back, not from this buffer.
            Marshal.FreeHGlobal(new System.IntPtr(char1));
            var stringVal2 = new System.IntPtr(ptrRet);

            // PtrToStringAnsi copies the characters into a managed string, and it returns null if
            // the native call returned a zero pointer.
            return Marshal.PtrToStringAnsi(stringVal2);
        }

        /// <summary>
        /// Creates the native heap. As in the other wrappers, disposeGuard makes the base dispose
        /// itself if creation or attachment throws.
        /// </summary>
        public unsafe vtkHeap() :
            base(false)
        {
            var disposeGuard = false;

            try {
                var ptrRet = NativeMethods.vtkHeap_New();
                var ret = new System.IntPtr(ptrRet);

                this.SetNativePointer(ret);
                disposeGuard = true;
            }
            finally {
                if (!disposeGuard) {
                    base.Dispose(true);
                }
            }
        }

        public vtkHeap([MarshalAs(UnmanagedType.U1)] bool donothing) :
            base(donothing)
        {
        }

        public vtkHeap(
            System.IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst) :
            base(native, bConst)
        {
        }

        /// <summary>
        /// Has no cleanup of its own beyond the base, which receives the disposing flag unchanged
        /// in both branches.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
