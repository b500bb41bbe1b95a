/*
 * Wraps two native VTK classes, a char array and a socket, as managed classes that hold a native
 * pointer in m_instance. Nearly every method follows one path: downcast m_instance with the
 * class's native SafeDownCast, throw ApplicationException if that yields null, then forward the
 * call through NativeMethods and convert the result. Native strings come back as managed copies
 * made by Marshal.PtrToStringAnsi, and native object pointers come back wrapped in new managed
 * objects. Managed strings go out as unmanaged ANSI buffers from StringToHGlobalAnsi, and most
 * methods free those buffers with FreeHGlobal once the native call returns. Constructors either
 * create a native object and store it with SetNativePointer, or pass an existing pointer or flag
 * to the base class, and Dispose forwards to the base.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections.Generic;
using vtk;

namespace vtk {
    /// <summary>
    /// Managed wrapper for a native char array; every element and tuple call goes to the native
    /// object that m_instance points to.
    /// </summary>
    public unsafe class vtkCharArray : vtkDataArray {
        
        /// <summary>
        /// The name is read through the vtkObjectBase entry point after the downcast check, and
        /// PtrToStringAnsi copies it into a new managed string, so the caller does not hold a
        /// pointer into native memory.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkCharArray* ptr0;
            IntPtr intPtr0;
            sbyte* sPtr0;
            // If m_instance does not point to a native vtkCharArray, SafeDownCast returns null and
            // the method throws before any native call can run on an object of the wrong type.
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sPtr0 = NativeMethods.vtkObjectBase_GetClassName(((global::vtkObjectBase*) (ptr0)));
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            return Marshal.PtrToStringAnsi(intPtr0);
        }
        
        /// <summary>
        /// The native pointer from NewInstance is not checked for zero here; it is wrapped as-is by
        /// the (IntPtr, bool) constructor with false as the second argument.
        /// </summary>
        public unsafe vtkCharArray NewInstance() {
            global::vtkCharArray* ptr0;
            IntPtr intPtr0;
            global::vtkCharArray* ptr1;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ptr1 = NativeMethods.vtkCharArray_NewInstance(ptr0);
            intPtr0 = ((IntPtr) (((void*) (ptr1))));
            return new global::vtk.vtkCharArray(intPtr0, false);
        }
        
        /// <summary>
        /// Works in two stages with different failure modes. If o is not a native vtkObject, it
        /// throws. If o is a vtkObject but not a vtkCharArray, it returns null. If o itself is
        /// null, the GetNativePointer call throws NullReferenceException before any native call.
        /// </summary>
        public static unsafe vtkCharArray SafeDownCast(vtkObject o) {
            global::vtkObject* ptr0;
            IntPtr intPtr0;
            global::vtkCharArray* ptr1;
            ptr0 = NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*) (o.GetNativePointer().ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ptr1 = NativeMethods.vtkCharArray_SafeDownCast(((global::vtkObjectBase*) (ptr0)));
            intPtr0 = ((IntPtr) (((void*) (ptr1))));
            if ((IntPtr.Zero == intPtr0)) {
                return null;
            }
            return new global::vtk.vtkCharArray(intPtr0, false);
        }
        
        /// <summary>
        /// The incoming string sets the buffer size: StringToHGlobalAnsi allocates its ANSI bytes
        /// plus a terminating zero, so "abc" gives a 4-byte buffer. The native call fills that
        /// buffer with tuple i, and the read-back stops at the first zero byte.
        /// </summary>
        public unsafe void GetTupleValue(int i, ref string tuple) {
            sbyte* sPtr0;
            global::vtkCharArray* ptr0;
            IntPtr intPtr1;
            IntPtr intPtr0;
            sPtr0 = ((sbyte*) ((Marshal.StringToHGlobalAnsi(tuple).ToPointer())));
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkCharArray_GetTupleValue(ptr0, i, sPtr0);
            // Removing everything and inserting the buffer's contents at position 0 replaces tuple
            // with what the native call wrote. The buffer must be read before it is freed below.
            tuple = tuple.Remove(0, tuple.Length);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            tuple = tuple.Insert(0, Marshal.PtrToStringAnsi(intPtr0));
            intPtr1 = ((IntPtr) (((void*) (sPtr0))));
            // The buffer is freed only after its contents are copied into tuple.
            Marshal.FreeHGlobal(intPtr1);
        }
        
        /// <summary>
        /// The ANSI copy of tuple exists only for the length of the native call and is freed right
        /// after it.
        /// </summary>
        public unsafe void SetTupleValue(int i, string tuple) {
            global::vtkCharArray* ptr0;
            sbyte* sPtr0;
            IntPtr intPtr0;
            sPtr0 = ((sbyte*) ((Marshal.StringToHGlobalAnsi(tuple).ToPointer())));
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkCharArray_SetTupleValue(ptr0, i, sPtr0);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            Marshal.FreeHGlobal(intPtr0);
        }
        
        /// <summary>
        /// Same buffer handling as SetTupleValue, except the tuple goes through the native
        /// InsertTupleValue at index i.
        /// </summary>
        public unsafe void InsertTupleValue(int i, string tuple) {
            global::vtkCharArray* ptr0;
            sbyte* sPtr0;
            IntPtr intPtr0;
            sPtr0 = ((sbyte*) ((Marshal.StringToHGlobalAnsi(tuple).ToPointer())));
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkCharArray_InsertTupleValue(ptr0, i, sPtr0);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            Marshal.FreeHGlobal(intPtr0);
        }
        
        /// <summary>
        /// The native return value is stored in ret before the buffer is freed, so the free happens
        /// whatever value is returned.
        /// </summary>
        public unsafe int InsertNextTupleValue(string tuple) {
            global::vtkCharArray* ptr0;
            sbyte* sPtr0;
            IntPtr intPtr0;
            sPtr0 = ((sbyte*) ((Marshal.StringToHGlobalAnsi(tuple).ToPointer())));
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int ret = NativeMethods.vtkCharArray_InsertNextTupleValue(ptr0, sPtr0);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            Marshal.FreeHGlobal(intPtr0);
            return ret;
        }
        
        /// <summary>
        /// Elements cross the boundary as sbyte, so values range from -128 to 127.
        /// </summary>
        public unsafe sbyte GetValue(int id) {
            global::vtkCharArray* ptr0;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkCharArray_GetValue(ptr0, id);
        }
        
        /// <summary>
        /// The id and value go unchanged to the native SetValue after the downcast check.
        /// </summary>
        public unsafe void SetValue(int id, sbyte value) {
            global::vtkCharArray* ptr0;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkCharArray_SetValue(ptr0, id, value);
        }
        
        /// <summary>
        /// The count goes straight to the native call; no range check is done in managed code.
        /// </summary>
        public unsafe void SetNumberOfValues(int number) {
            global::vtkCharArray* ptr0;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkCharArray_SetNumberOfValues(ptr0, number);
        }
        
        /// <summary>
        /// Passes id and f unchanged to the native InsertValue.
        /// </summary>
        public unsafe void InsertValue(int id, sbyte f) {
            global::vtkCharArray* ptr0;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkCharArray_InsertValue(ptr0, id, f);
        }
        
        /// <summary>
        /// Returns the native InsertNextValue result as-is.
        /// </summary>
        public unsafe int InsertNextValue(sbyte f) {
            global::vtkCharArray* ptr0;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkCharArray_InsertNextValue(ptr0, f);
        }
        
        /// <summary>
        /// The native call returns a pointer into the array's storage, but PtrToStringAnsi copies
        /// from that address up to the first zero byte. The caller gets an immutable managed
        /// string, and nothing written to it reaches the array.
        /// </summary>
        public unsafe string WritePointer(int id, int number) {
            global::vtkCharArray* ptr0;
            IntPtr intPtr0;
            sbyte* sPtr0;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sPtr0 = NativeMethods.vtkCharArray_WritePointer(ptr0, id, number);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            return Marshal.PtrToStringAnsi(intPtr0);
        }
        
        /// <summary>
        /// Like WritePointer, this returns a managed copy read from element id up to the first zero
        /// byte, not a live view of the array.
        /// </summary>
        public unsafe string GetPointer(int id) {
            global::vtkCharArray* ptr0;
            IntPtr intPtr0;
            sbyte* sPtr0;
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sPtr0 = NativeMethods.vtkCharArray_GetPointer(ptr0, id);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            return Marshal.PtrToStringAnsi(intPtr0);
        }
        
        /// <summary>
        /// Passes a fresh unmanaged ANSI copy of arg0 to the native array, together with size, save
        /// and deleteMethod unchanged.
        /// </summary>
        public unsafe void SetArray(string arg0, int size, int save, int deleteMethod) {
            sbyte* sPtr0;
            global::vtkCharArray* ptr0;
            IntPtr intPtr0;
            sPtr0 = ((sbyte*) ((Marshal.StringToHGlobalAnsi(arg0).ToPointer())));
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The array keeps the ANSI copy as its storage, so it is not freed here.
            NativeMethods.vtkCharArray_SetArray(ptr0, sPtr0, size, save, deleteMethod);
            arg0.Remove(0, arg0.Length);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            arg0.Insert(0, Marshal.PtrToStringAnsi(intPtr0));
        }
        
        /// <summary>
        /// Same as the four-argument overload but calls the native SetArray without a deleteMethod
        /// argument.
        /// </summary>
        public unsafe void SetArray(string arg0, int size, int save) {
            sbyte* sPtr0;
            global::vtkCharArray* ptr0;
            IntPtr intPtr0;
            sPtr0 = ((sbyte*) ((Marshal.StringToHGlobalAnsi(arg0).ToPointer())));
            ptr0 = NativeMethods.vtkCharArray_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkCharArray_SetArray(ptr0, sPtr0, size, save);
            arg0.Remove(0, arg0.Length);
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            arg0.Insert(0, Marshal.PtrToStringAnsi(intPtr0));
        }

        /// <summary>
        /// call0 turns true only after both the native New and SetNativePointer succeed. If either
        /// throws, the finally block disposes the base, so a half-built wrapper releases what it
        /// holds before the exception leaves the constructor.
        /// </summary>
        public vtkCharArray(): 
                base(false) {
            bool call0 = false;
            try {
                IntPtr ptr0 = ((IntPtr) (((void*) (NativeMethods.vtkCharArray_New()))));
                SetNativePointer(ptr0);
                call0 = true;
            }
            finally {
                if ((call0 == false)) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Creates no native object; only the flag is passed to the base constructor.
        /// </summary>
        public vtkCharArray([MarshalAs(UnmanagedType.U1)] bool donothing): 
                base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer. NewInstance and SafeDownCast build their results this
        /// way with bConst set to false.
        /// </summary>
        public vtkCharArray(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): 
                base(native, bConst) {
        }

        /// <summary>
        /// Both branches pass the same flag to base.Dispose, so the flag reaches the base
        /// unchanged.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a) {
            if (a) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
    
    /// <summary>
    /// Managed wrapper for a native socket that exposes connection state, closing, and raw-memory
    /// send and receive, each behind the same downcast check.
    /// </summary>
    public unsafe class vtkSocket : vtkObject {
        
        public unsafe string GetClassName() {
            global::vtkSocket* ptr0;
            IntPtr intPtr0;
            sbyte* sPtr0;
            ptr0 = NativeMethods.vtkSocket_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sPtr0 = NativeMethods.vtkObjectBase_GetClassName(((global::vtkObjectBase*) (ptr0)));
            intPtr0 = ((IntPtr) (((void*) (sPtr0))));
            return Marshal.PtrToStringAnsi(intPtr0);
        }
        
        /// <summary>
        /// As in vtkCharArray.NewInstance, the returned pointer is wrapped with bConst false and is
        /// not checked for zero.
        /// </summary>
        public unsafe vtkSocket NewInstance() {
            global::vtkSocket* ptr0;
            IntPtr intPtr0;
            global::vtkSocket* ptr1;
            ptr0 = NativeMethods.vtkSocket_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ptr1 = NativeMethods.vtkSocket_NewInstance(ptr0);
            intPtr0 = ((IntPtr) (((void*) (ptr1))));
            return new global::vtk.vtkSocket(intPtr0, false);
        }

        /// <summary>
        /// Returns the native connection state as a plain int; no mapping to bool is done here.
        /// </summary>
        public unsafe int GetConnected() {
            global::vtkSocket* ptr0;
            ptr0 = NativeMethods.vtkSocket_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkSocket_GetConnected(ptr0);
        }

        /// <summary>
        /// Forwards to the native CloseSocket after the downcast check.
        /// </summary>
        public unsafe void CloseSocket() {
            global::vtkSocket* ptr0;
            ptr0 = NativeMethods.vtkSocket_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkSocket_CloseSocket(ptr0);
        }
        
        /// <summary>
        /// data is passed through as a raw void*; nothing is pinned or copied here, so the caller
        /// must keep that memory valid for length bytes for the whole call. The native int result
        /// is returned unchanged.
        /// </summary>
        public unsafe int Send(IntPtr data, int length) {
            global::vtkSocket* ptr0;
            ptr0 = NativeMethods.vtkSocket_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkSocket_Send(ptr0, ((void*) (data)), length);
        }
        
        /// <summary>
        /// data, length and readFully go through unchanged, so the caller's buffer must hold at
        /// least length bytes. readFully stays an int and is not converted to bool.
        /// </summary>
        public unsafe int Receive(IntPtr data, int length, int readFully) {
            global::vtkSocket* ptr0;
            ptr0 = NativeMethods.vtkSocket_SafeDownCast((global::vtkObjectBase*) (m_instance.ToPointer()));
            if ((IntPtr.Zero == ((IntPtr) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkSocket_Receive(ptr0, ((void*) (data)), length, readFully);
        }

        /// <summary>
        /// Uses the same call0 and finally pattern as the vtkCharArray constructor to dispose the
        /// base if creating or storing the native pointer throws.
        /// </summary>
        public vtkSocket(): 
                base(false) {
            bool call0 = false;
            try {
                IntPtr ptr0 = ((IntPtr) (((void*) (NativeMethods.vtkObject_New()))));
                SetNativePointer(ptr0);
                call0 = true;
            }
            finally {
                if ((call0 == false)) {
                    base.Dispose(true);
                }
            }
        }

        public vtkSocket([MarshalAs(UnmanagedType.U1)] bool donothing): 
                base(donothing) {
        }

        public vtkSocket(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): 
                base(native, bConst) {
        }

        /// <summary>
        /// Has an empty body, but Dispose(true) still calls it inside a try so base.Dispose(true)
        /// runs even if code added here throws.
        /// </summary>
        private void ReleaseManagedResources() {
        }

        /// <summary>
        /// On the disposing path, managed cleanup runs first and the base is disposed in finally.
        /// The finalizer path skips managed cleanup and only calls base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a) {
            if (a) {
                try {
                    ReleaseManagedResources();
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
