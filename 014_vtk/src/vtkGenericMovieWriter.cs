/*
 * Wraps a native movie writer object and exposes a static lookup that turns a numeric error code
 * into text. GetClassName and NewInstance cast m_instance to the native writer type and throw
 * ApplicationException if the cast gives null, before calling into Module1. GetStringFromErrorCode
 * needs no instance at all. Returned char pointers are copied into managed strings.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkGenericMovieWriter : vtkProcessObject {
        
        /// <summary>
        /// Reads the class name pointer as a null-terminated ANSI string and returns a managed
        /// copy.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGenericMovieWriter* tempReturn1472 = Module1.vtkGenericMovieWriter_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1472 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn1473 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn1472)));
            IntPtr tempReturn1474 = new IntPtr(((void*)(tempReturn1473)));
            return Marshal.PtrToStringAnsi(tempReturn1474);
        }
        
        /// <summary>
        /// The object created by the native NewInstance is wrapped with bConst false.
        /// </summary>
        public unsafe vtkGenericMovieWriter NewInstance() {
            global::vtkGenericMovieWriter* tempReturn1342 = Module1.vtkGenericMovieWriter_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1342 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGenericMovieWriter* tempReturn1343 = Module1.vtkGenericMovieWriter_NewInstance(tempReturn1342);
            IntPtr tempReturn1344 = new IntPtr(((void*)(tempReturn1343)));
            return new vtkGenericMovieWriter(tempReturn1344, false);
        }
        
        /// <summary>
        /// Static and independent of m_instance. The code goes to the native function unchanged,
        /// and the returned pointer is copied into a managed string; PtrToStringAnsi gives null if
        /// that pointer is zero.
        /// </summary>
        public static unsafe String GetStringFromErrorCode(uint @event) {
            sbyte* tempReturn641 = Module1.vtkGenericMovieWriter_GetStringFromErrorCode(@event);
            IntPtr tempReturn642 = new IntPtr(((void*)(tempReturn641)));
            return Marshal.PtrToStringAnsi(tempReturn642);
        }
        
        public unsafe vtkGenericMovieWriter() : 
                base(false) {
            // firstCall turns true only once the native object is created and stored. Otherwise
            // the finally block disposes this wrapper before the exception leaves the constructor.
            bool firstCall = false;
            try {
                IntPtr tempReturn87 = new IntPtr(((void*)(Module1.vtkAbstract_New())));
                base.SetNativePointer(tempReturn87);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkGenericMovieWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGenericMovieWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkGenericMovieWriter_destructhelper() {
        }
        
        /// <summary>
        /// Keeps base.Dispose(true) in a finally block on the true branch so it runs even if the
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
