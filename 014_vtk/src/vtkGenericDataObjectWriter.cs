/*
 * Wraps a native generic data object writer. GetClassName and NewInstance cast m_instance to the
 * native writer type and throw ApplicationException if that fails. The static SafeDownCast
 * differs: it throws only when the first, vtkObject cast fails, and returns null when the writer
 * cast does. The parameterless constructor creates the native writer; the other two forward their
 * arguments to the base.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkGenericDataObjectWriter : vtkDataWriter {
        
        /// <summary>
        /// The name is copied out of native memory as a null-terminated ANSI string.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGenericDataObjectWriter* tempReturn618 = Module1.vtkGenericDataObjectWriter_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn618 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn619 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn618)));
            IntPtr tempReturn620 = new IntPtr(((void*)(tempReturn619)));
            return Marshal.PtrToStringAnsi(tempReturn620);
        }
        
        /// <summary>
        /// The native NewInstance result is wrapped as a writer with bConst false.
        /// </summary>
        public unsafe vtkGenericDataObjectWriter NewInstance() {
            global::vtkGenericDataObjectWriter* tempReturn1503 = Module1.vtkGenericDataObjectWriter_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1503 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGenericDataObjectWriter* tempReturn1504 = Module1.vtkGenericDataObjectWriter_NewInstance(tempReturn1503);
            IntPtr tempReturn1505 = new IntPtr(((void*)(tempReturn1504)));
            return new vtkGenericDataObjectWriter(tempReturn1505, false);
        }
        
        /// <summary>
        /// Example: a native object that is a vtkObject but not this writer passes the first check,
        /// gets null from the second cast and returns null. A native object that fails the
        /// vtkObject cast throws instead. o itself must not be null.
        /// </summary>
        public static unsafe vtkGenericDataObjectWriter SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn1506 = Module1.vtkObject_SafeDownCast(((global::vtkObjectBase*)(((vtkObjectBase)(o)).GetNativePointer().ToPointer())));
            if ((tempReturn1506 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGenericDataObjectWriter* tempReturn1507 = Module1.vtkGenericDataObjectWriter_SafeDownCast(((global::vtkObjectBase*)(tempReturn1506)));
            // Returning null here lets callers test the type with a null check instead of catching
            // an exception.
            if ((tempReturn1507 == null)) {
                return null;
            }
            IntPtr tempReturn1508 = new IntPtr(((void*)(tempReturn1507)));
            return new vtkGenericDataObjectWriter(tempReturn1508, false);
        }
        
        public unsafe vtkGenericDataObjectWriter() : 
                base(false) {
            // Set only after the native New call and SetNativePointer both return. If either
            // throws, the finally block disposes this wrapper.
            bool firstCall = false;
            try {
                IntPtr tempReturn280 = new IntPtr(((void*)(Module1.vtkGenericDataObjectWriter_New())));
                base.SetNativePointer(tempReturn280);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkGenericDataObjectWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGenericDataObjectWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkGenericDataObjectWriter_destructhelper() {
        }
        
        /// <summary>
        /// On the true branch, base disposal is placed in a finally block so it still runs if the
        /// try part throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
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
