/*
 * Wraps a native object that collects file names from patterns and lets managed code read them
 * back. AddFileNames sends a pattern to the native side, GetNumberOfFileNames and GetNthFileName
 * read the collected names, and Reset is forwarded to the native object. All of them act on the
 * single native instance held in m_instance. Each of these methods first casts m_instance to the
 * native type and throws ApplicationException if that gives null.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkGlobFileNames : vtkObject {
        
        /// <summary>
        /// Returns a managed copy of the class name the native object reports.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGlobFileNames* tempReturn443 = Module1.vtkGlobFileNames_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn443 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn444 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn443)));
            IntPtr tempReturn445 = new IntPtr(((void*)(tempReturn444)));
            return Marshal.PtrToStringAnsi(tempReturn445);
        }
        
        public unsafe vtkGlobFileNames NewInstance() {
            global::vtkGlobFileNames* tempReturn446 = Module1.vtkGlobFileNames_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn446 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGlobFileNames* tempReturn447 = Module1.vtkGlobFileNames_NewInstance(tempReturn446);
            IntPtr tempReturn448 = new IntPtr(((void*)(tempReturn447)));
            return new vtkGlobFileNames(tempReturn448, false);
        }
        
        /// <summary>
        /// The argument's native pointer must pass the vtkObject cast or ApplicationException is
        /// thrown. o must not be null, since its pointer is read by a member call.
        /// </summary>
        public static unsafe vtkGlobFileNames SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn449 = Module1.vtkObject_SafeDownCast(((global::vtkObjectBase*)(((vtkObjectBase)(o)).GetNativePointer().ToPointer())));
            if ((tempReturn449 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGlobFileNames* tempReturn450 = Module1.vtkGlobFileNames_SafeDownCast(((global::vtkObjectBase*)(tempReturn449)));
            IntPtr tempReturn451 = new IntPtr(((void*)(tempReturn450)));
            return new vtkGlobFileNames(tempReturn451, false);
        }
        
        /// <summary>
        /// Only forwards to the native Reset after the cast check. This class holds no fields of
        /// its own, so nothing is cleared on the managed side.
        /// </summary>
        public unsafe void Reset() {
            global::vtkGlobFileNames* tempReturn1159 = Module1.vtkGlobFileNames_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1159 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkGlobFileNames_Reset(tempReturn1159);
        }
        
        /// <summary>
        /// The pattern is copied into an unmanaged ANSI buffer with StringToHGlobalAnsi and passed
        /// to the native call. The buffer is then freed with FreeHGlobal through an IntPtr rebuilt
        /// from the same pointer, so it exists only for the duration of the call. The native int
        /// result is returned unchanged.
        /// </summary>
        public unsafe int AddFileNames(String pattern) {
            IntPtr tempReturn156 = Marshal.StringToHGlobalAnsi(pattern);
            sbyte* tempReturn157 = ((sbyte*)(tempReturn156.ToPointer()));
            global::vtkGlobFileNames* tempReturn1160 = Module1.vtkGlobFileNames_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1160 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int tempReturn1161 = Module1.vtkGlobFileNames_AddFileNames(tempReturn1160, tempReturn157);
            IntPtr tempReturn158 = new IntPtr(((void*)(tempReturn157)));
            Marshal.FreeHGlobal(tempReturn158);
            return tempReturn1161;
        }
        
        /// <summary>
        /// Returns the native count with no conversion.
        /// </summary>
        public unsafe int GetNumberOfFileNames() {
            global::vtkGlobFileNames* tempReturn1162 = Module1.vtkGlobFileNames_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1162 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkGlobFileNames_GetNumberOfFileNames(tempReturn1162);
        }
        
        /// <summary>
        /// index goes to the native call unchanged, with no range check here. The returned pointer
        /// is copied into a managed string, so the result does not change if the native list is
        /// later reset; a zero pointer gives null.
        /// </summary>
        public unsafe String GetNthFileName(int index) {
            global::vtkGlobFileNames* tempReturn1163 = Module1.vtkGlobFileNames_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1163 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn1164 = Module1.vtkGlobFileNames_GetNthFileName(tempReturn1163, index);
            IntPtr tempReturn1165 = new IntPtr(((void*)(tempReturn1164)));
            return Marshal.PtrToStringAnsi(tempReturn1165);
        }
        
        public unsafe vtkGlobFileNames() : 
                base(false) {
            // firstCall stays false if the native New call or SetNativePointer throws, and the
            // finally block then disposes the half-built wrapper.
            bool firstCall = false;
            try {
                IntPtr tempReturn1087 = new IntPtr(((void*)(Module1.vtkGlobFileNames_New())));
                base.SetNativePointer(tempReturn1087);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkGlobFileNames([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGlobFileNames(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkGlobFileNames_destructhelper() {
        }
        
        /// <summary>
        /// The base call is in a finally block so it runs even if the try part throws; the false
        /// branch calls base.Dispose(false) directly.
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
